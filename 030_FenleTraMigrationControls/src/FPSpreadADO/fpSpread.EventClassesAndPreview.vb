' Extends the spread grid with editor and scroll event handling, plus the helper types it uses.
' When a cell enters edit mode, the editor gets one KeyDown subscription and its text is seeded
' from the last recorded key, and the caret is placed on a later message. For checkbox editors it
' records the checked state, so that CheckChanged can raise a cell-edit notification only for real
' changes. That makes EditModeOn the required first step, because it sets the two flags that
' CheckChanged reads. Scroll events become one-based TopLeftChange notifications, and the file
' also holds a numeric-aware string comparer, legacy event-argument classes, a preview control
' that only stores settings, and a selection renderer.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Namespace FPSpreadADO
    ''' <summary>
    ''' スプレッド(FarPoint製ADO)拡張クラス
    ''' vJPN1013FSPSK-1-002 2012.8.1
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class fpSpread

        Inherits FarPoint.Win.Spread.FpSpread
        ''' <summary>
        ''' Runs each time a cell starts editing. It clears the checkbox flags first, so a checked
        ''' state left over from an earlier edit cannot trigger FpCheckbox_CheckChanged for a
        ''' non-checkbox editor. It then branches on the kind of editor control.
        ''' </summary>
        Private Sub fpSpread_EditModeOn(sender As Object, e As System.EventArgs) Handles Me.EditModeOn
            Me._blnCheckBoxCellEditOn = False
            Me._blnCheckBoxEditBefore = Nothing
            Try
                If Not MyBase.EditingControl Is Nothing Then
                    ' Removing the handler before adding it keeps exactly one KeyDown subscription
                    ' when the same editor control is reused for many edits; without the removal,
                    ' each edit would add another call.
                    RemoveHandler MyBase.EditingControl.KeyDown, AddressOf EditingControl_KeyDown
                    AddHandler MyBase.EditingControl.KeyDown, AddressOf EditingControl_KeyDown
                    'KeyMapに書いてあるキー入力をマッピングさせない
                    changeInputMap(True)
                    ' Text editors and combo editors take the seeding and caret path. Checkbox
                    ' editors take the state-tracking path, and any other editor only gets the
                    ' KeyDown hookup.
                    If TypeOf MyBase.EditingControl Is GeneralEditor OrElse TypeOf MyBase.EditingControl Is FarPoint.Win.FpCombo Then
                        '20210521　画面遷移時入力を保持
                        If Not Keylog Is Nothing Then
                            ' A digit key on either the main row or the numpad replaces the editor
                            ' text with that digit; for example, NumPad7 gives "7" because the
                            ' Integer is converted to a string. Period or Decimal gives "0.". The
                            ' operator keys match but change nothing, and so does any unlisted
                            ' key, which leaves the existing text in place.
                            Select Case Keylog.KeyCode '入力されたキーによって処理を分岐
                                Case Windows.Forms.Keys.D1, Windows.Forms.Keys.NumPad1
                                    MyBase.EditingControl.Text = 1
                                Case Windows.Forms.Keys.D2, Windows.Forms.Keys.NumPad2
                                    MyBase.EditingControl.Text = 2
                                Case Windows.Forms.Keys.D3, Windows.Forms.Keys.NumPad3
                                    MyBase.EditingControl.Text = 3
                                Case Windows.Forms.Keys.D4, Windows.Forms.Keys.NumPad4
                                    MyBase.EditingControl.Text = 4
                                Case Windows.Forms.Keys.D5, Windows.Forms.Keys.NumPad5
                                    MyBase.EditingControl.Text = 5
                                Case Windows.Forms.Keys.D6, Windows.Forms.Keys.NumPad6
                                    MyBase.EditingControl.Text = 6
                                Case Windows.Forms.Keys.D7, Windows.Forms.Keys.NumPad7
                                    MyBase.EditingControl.Text = 7
                                Case Windows.Forms.Keys.D8, Windows.Forms.Keys.NumPad8
                                    MyBase.EditingControl.Text = 8
                                Case Windows.Forms.Keys.D9, Windows.Forms.Keys.NumPad9
                                    MyBase.EditingControl.Text = 9
                                Case Windows.Forms.Keys.D0, Windows.Forms.Keys.NumPad0
                                    MyBase.EditingControl.Text = 0
                                Case Windows.Forms.Keys.OemPeriod, Windows.Forms.Keys.Decimal
                                    MyBase.EditingControl.Text = "0."
                                Case Windows.Forms.Keys.Multiply
                                Case Windows.Forms.Keys.Add
                                Case Windows.Forms.Keys.Separator
                                Case Windows.Forms.Keys.Subtract
                            End Select
                            ' The cast is taken before the deferred call so that the lambda can
                            ' set selection on the editor. An editor that is not a SuperEditBase
                            ' throws here, and the Catch below handles it.
                            Dim t As FarPoint.Win.SuperEditBase = DirectCast(MyBase.EditingControl, FarPoint.Win.SuperEditBase)
                            ' BeginInvoke posts the caret placement to the message queue, so it
                            ' runs after the current EditModeOn handling has finished. Keylog and
                            ' the editor text are read again at that later time.
                            Me.BeginInvoke(New MethodInvoker(Sub()
                                                                 If Me.EditingControl.Text IsNot Nothing Then
                                                                     ' The Return key only selects all text, and only
                                                                     ' when EditModeReplace is true; otherwise the caret
                                                                     ' is left where the editor put it.
                                                                     If Me.Keylog.KeyCode = Windows.Forms.Keys.Return Then
                                                                         If Me.EditModeReplace Then
                                                                             t.SelectAll()
                                                                         End If
                                                                     Else
                                                                         ' For "0.", the caret goes to the end, after the
                                                                         ' period, so the next digit typed lands in the
                                                                         ' fraction.
                                                                         If Me.EditingControl.Text.Trim() = "0." Then
                                                                             t.SelectionStart = Me.EditingControl.Text.Length
                                                                         Else
                                                                             Dim d As Decimal
                                                                             ' Spaces and then leading or trailing commas are
                                                                             ' stripped only for the parse. IndexOf runs on the
                                                                             ' untrimmed text. For "12.50" the index is 2, so the
                                                                             ' caret sits between "12" and ".50"; for "5" there
                                                                             ' is no period, so the caret goes to position 1. A
                                                                             ' period at index 0 also sends the caret to the end.
                                                                             If Decimal.TryParse(Me.EditingControl.Text.Trim().Trim(","), d) Then
                                                                                 Dim i As Integer = Me.EditingControl.Text.IndexOf(".")
                                                                                 If i > 0 Then
                                                                                     t.SelectionStart = i
                                                                                 Else
                                                                                     t.SelectionStart = Me.EditingControl.Text.Length
                                                                                 End If
                                                                             Else
                                                                                 ' Text that is not a number gets the caret at its
                                                                                 ' end.
                                                                                 t.SelectionStart = Me.EditingControl.Text.Length
                                                                             End If
                                                                         End If
                                                                     End If
                                                                 End If
                                                             End Sub))
                        End If '20210521　画面遷移時入力を保持
                    ElseIf TypeOf MyBase.EditingControl Is FarPoint.Win.FpCheckBox Then
                        'editmode時
                        Dim oCheckbox As FarPoint.Win.FpCheckBox = DirectCast(MyBase.EditingControl, FarPoint.Win.FpCheckBox)
                        ' This flag tells FpCheckbox_CheckChanged that the change happens inside a
                        ' spread edit session; without it, no notification is raised.
                        Me._blnCheckBoxCellEditOn = True
                        'editmode直前のチェック状態を保存
                        Me._blnCheckBoxEditBefore = oCheckbox.Checked
                        'CheckChangedイベントの二重登録の防止
                        RemoveHandler oCheckbox.CheckChanged, AddressOf FpCheckbox_CheckChanged
                        ' Same remove-then-add pattern as KeyDown, so one toggle raises one
                        ' CheckChanged call.
                        AddHandler oCheckbox.CheckChanged, AddressOf FpCheckbox_CheckChanged
                    End If
                End If
            Catch ex As Exception
                ' Any failure during setup is shown as a stack-trace message box and not rethrown,
                ' so the edit session itself still goes ahead.
                MessageBox.Show(ex.StackTrace.ToString())
            End Try
        End Sub

        ''' <summary>
        ''' Reports vertical scrolling of viewport 0 as a TopLeftChange with one-based numbers. For
        ''' example, moving from row index 0 to index 5 gives oldTop 1 and newTop 6. The left column
        ''' has not moved, so oldLeft and newLeft both hold the current viewport-0 left column plus
        ''' one.
        ''' </summary>
        Private Sub fpSpread_TopChange(ByVal sender As Object, ByVal e As TopChangeEventArgs) Handles Me.TopChange
            Dim t As New _DSpreadEvents_TopLeftChangeEvent()
            t.oldTop = e.OldTop + 1
            t.newTop = e.NewTop + 1
            t.oldLeft = Me.GetViewportLeftColumn(0) + 1
            t.newLeft = Me.GetViewportLeftColumn(0) + 1
            RaiseEvent TopLeftChange(sender, t)
        End Sub

        ''' <summary>
        ''' Mirrors the TopChange handler for horizontal scrolling: the columns come from the event,
        ''' and both top values are the current viewport-0 top row plus one.
        ''' </summary>
        Private Sub fpSpread_LeftChange(ByVal sender As Object, ByVal e As LeftChangeEventArgs) Handles Me.LeftChange
            Dim t As New _DSpreadEvents_TopLeftChangeEvent()
            t.oldTop = Me.GetViewportTopRow(0) + 1
            t.newTop = Me.GetViewportTopRow(0) + 1
            t.oldLeft = e.OldLeft + 1
            t.newLeft = e.NewLeft + 1
            RaiseEvent TopLeftChange(sender, t)
        End Sub

        Private Sub fpSpread_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        End Sub
        '20120919_Checkbox対応
        ''' <summary>
        ''' Handles CheckChanged from a checkbox editor and raises a cell-edit notification when the
        ''' checked state really changes during edit mode.
        ''' </summary>
        Private Sub FpCheckbox_CheckChanged(sender As Object, e As EventArgs)
            ' Only FpCheckBox senders are handled; a sender of any other type is ignored.
            If TypeOf sender Is FarPoint.Win.FpCheckBox Then
                Dim oCheckbox As FarPoint.Win.FpCheckBox
                oCheckbox = sender
                'スプレッドで編集モードに切り替わった状態かつCheckedが変更された場合はイベントを発生させる
                If _blnCheckBoxCellEditOn AndAlso _blnCheckBoxEditBefore IsNot Nothing AndAlso _blnCheckBoxEditBefore <> oCheckbox.Checked Then
                    ' All three conditions must hold: EditModeOn marked a checkbox edit, a prior
                    ' state was recorded, and the state differs from it. For example, a state of
                    ' False toggled to True raises the notification and stores True, and toggling
                    ' back to False raises it again.
                    Dim eve As EditorNotifyEventArgs
                    ' The row and column come from the active cell of the active sheet.
                    eve = New EditorNotifyEventArgs(Nothing, Me, Me.ActiveSheet.ActiveCell.Row.Index,
                        Me.ActiveSheet.ActiveCell.Column.Index)
                    'editmode後のチェック状態を保存
                    Me._blnCheckBoxEditBefore = oCheckbox.Checked
                    ' The stored state is updated before the call, so the comparison for the next
                    ' toggle uses the newest state, even if CellEditEvent raises further events.
                    CellEditEvent(Me, eve, 0)
                End If
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Holds no state, so a single instance can serve any number of comparisons through the
    ''' non-generic IComparer.
    ''' </summary>
    Public Class MyStringComparer
        Implements System.Collections.IComparer
        ''' <summary>
        ''' Orders values numerically when both parse as Decimal, so "9" sorts before "10". If
        ''' either side does not parse, it falls back to a culture-aware, case-sensitive string
        ''' comparison. The result is -1 when x is less than y, 1 when greater, and 0 for equal
        ''' numbers.
        ''' </summary>
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare


            Dim dx As Decimal
            Dim dy As Decimal
            Dim st1 As String = Convert.ToString(x)
            Dim st2 As String = Convert.ToString(y)
            ' Blank or whitespace values sort after all others and compare equal to each other,
            ' before any parsing.
            ' Convert.ToString turns Nothing into an empty string, so Nothing counts as blank.
            If String.IsNullOrWhiteSpace(st1) Or String.IsNullOrWhiteSpace(st2) Then
                ' Examples: ("", "5") returns 1, so the blank sorts after "5", and (" ", Nothing)
                ' returns 0.
                If String.IsNullOrWhiteSpace(st1) And String.IsNullOrWhiteSpace(st2) Then Return 0
                If String.IsNullOrWhiteSpace(st1) Then Return 1
                Return -1
            End If
            ' Decimal.TryParse uses NumberStyles.Number with the current culture, so "1,000"
            ' parses as 1000 where comma is the group separator. If either side fails to parse,
            ' the untrimmed originals are compared as strings; for example, "abc" against "5" is a
            ' string comparison.
            If Not Decimal.TryParse(st1.Trim().Trim(","), dx) Then
                ' The False argument makes the comparison case-sensitive.
                Return String.Compare(st1, st2, False)
            End If
            If Not Decimal.TryParse(st2.Trim().Trim(","), dy) Then
                Return String.Compare(st1, st2, False)
            End If
            ' Examples: "9" against "10" gives 9 < 10, so -1. "1.0" against "1" gives 0, because
            ' the two decimals are equal.
            If dx < dy Then
                Return -1
            ElseIf dx > dy Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class


#Region "イベント定義"
    'ButtonClickedEvent,DblClickEvent,MouseDownEvent,MouseMoveEvent,MouseUpEvent,ColWidthChangeEvent,RowHeightChangeEvent,TopLeftChangeEventの定義追加_V2.0L03 2010/12/24
    'ComboCloseUpEvent,ComboDropDownEvent,ComboSelChangeEventクラスの定義追加_V2.0L11 2012/04/02
    'BeforeEditModeEventクラスの定義追加_V2.0L20 2017/05/02
    ''' <summary>
    ''' 旧VBイベント定義　ButtonClickedEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_ButtonClickedEvent
        ''' <summary>
        ''' The argument classes below expose public fields that handlers can read and overwrite;
        ''' none of them checks its values.
        ''' </summary>
        Public col As Integer
        Public row As Integer
        Public buttonDown As Short
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　ChangeEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_ChangeEvent
        Public col As Integer
        Public row As Integer

        ''' <summary>
        ''' Takes col before row, matching the order of the fields.
        ''' </summary>
        Sub New(ByVal col As Integer, ByVal row As Integer)
            Me.col = col
            Me.row = row
        End Sub
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　ClickEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_ClickEvent
        Public col As Integer
        Public row As Integer
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　ColWidthChangeEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_ColWidthChangeEvent
        Public col1 As Integer
        Public col2 As Integer
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　DblClickEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_DblClickEvent
        Public col As Integer
        Public row As Integer
        ''' <summary>
        ''' Holds the underlying click arguments for handlers that need more than the column and
        ''' row.
        ''' </summary>
        Public e As CellClickEventArgs


        Sub New(ByVal col As Integer, ByVal row As Integer)
            Me.col = col
            Me.row = row
            Me.e = New CellClickEventArgs(Nothing, col, row, 0, 0, Windows.Forms.MouseButtons.None, True, True)
        End Sub

        ''' <summary>
        ''' Passes the caller's real click arguments through unchanged.
        ''' </summary>
        Sub New(ByVal col As Integer, ByVal row As Integer, ByVal argE As CellClickEventArgs)
            Me.col = col
            Me.row = row
            Me.e = argE
        End Sub
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　EditModeEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_EditModeEvent
        Public col As Integer
        Public row As Integer
        Public mode As Short
        ''' <summary>
        ''' The constructor does not set this field, so it stays Nothing until a caller assigns it.
        ''' </summary>
        Public OrignalEventArg As EditModeStartingEventArgs
        Public changeMade As Boolean
        ''' <summary>
        ''' Starts as False for each new instance and is left for handlers to set.
        ''' </summary>
        Public bln処理済み As Boolean = False

        Sub New(ByVal col As Integer, ByVal row As Integer, ByVal mode As Short, ByVal changeMade As Boolean)
            Me.col = col
            Me.row = row
            Me.mode = mode
            Me.changeMade = changeMade
        End Sub
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　LeaveCellEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_LeaveCellEvent
        Public col As Integer
        Public row As Integer
        Public newCol As Integer
        Public newRow As Integer
        Public cancel As Boolean

        ''' <summary>
        ''' This overload leaves cancel at False.
        ''' </summary>
        Sub New(ByVal col As Integer, ByVal row As Integer, ByVal newCol As Integer, ByVal newRow As Integer)
            Me.col = col
            Me.row = row
            Me.newCol = newCol
            Me.newRow = newRow
        End Sub

        ''' <summary>
        ''' Although cancel is passed ByRef, only its value is copied into the field. A handler's
        ''' later change to cancel must be read from this object, not from the caller's variable.
        ''' </summary>
        Sub New(ByVal col As Integer, ByVal row As Integer, ByVal newCol As Integer, ByVal newRow As Integer, ByRef cancel As Boolean)
            Me.col = col
            Me.row = row
            Me.newCol = newCol
            Me.newRow = newRow
            Me.cancel = cancel
        End Sub
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　RowHeightChangeEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_RowHeightChangeEvent
        Public row1 As Integer
        Public row2 As Integer
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　TopLeftChangeEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_TopLeftChangeEvent
        ''' <summary>
        ''' The scroll handlers above fill these fields as one-based row and column numbers.
        ''' </summary>
        Public oldLeft As Integer
        Public oldTop As Integer
        Public newLeft As Integer
        Public newTop As Integer
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　ComboCloseUpEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_ComboCloseUpEvent
        Public col As Integer
        Public row As Integer
        Public selChange As Short
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　ComboDropDownEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_ComboDropDownEvent
        Public col As Integer
        Public row As Integer
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　ComboSelChangeEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_ComboSelChangeEvent
        Public col As Integer
        Public row As Integer
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　KeyDownEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_KeyDownEvent
        ''' <summary>
        ''' The key code is stored as a Short, and shift as a separate Short.
        ''' </summary>
        Public keyCode As Short
        Public shift As Short
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　KeyUpEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_KeyUpEvent
        Public keyCode As Short
        Public shift As Short
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　MouseDownEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_MouseDownEvent
        Public button As Short
        Public shift As Short
        Public x As Integer
        Public y As Integer

        ''' <summary>
        ''' VB names are case-insensitive, so Button refers to the button field.
        ''' </summary>
        Sub New(ByVal argButton As Short, ByVal argShift As Short, ByVal argX As Integer, ByVal argY As Integer)
            Button = argButton
            shift = argShift
            x = argX
            y = argY
        End Sub
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　MouseMoveEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_MouseMoveEvent
        Public button As Short
        Public shift As Short
        Public x As Integer
        Public y As Integer

        ''' <summary>
        ''' Same field assignments as the MouseDown constructor.
        ''' </summary>
        Sub New(ByVal argButton As Short, ByVal argShift As Short, ByVal argX As Integer, ByVal argY As Integer)
            Button = argButton
            shift = argShift
            x = argX
            y = argY
        End Sub
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　MouseUpEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_MouseUpEvent
        Public button As Short
        Public shift As Short
        Public x As Integer
        Public y As Integer

        ''' <summary>
        ''' Same field assignments as the MouseDown constructor.
        ''' </summary>
        Sub New(ByVal argButton As Short, ByVal argShift As Short, ByVal argX As Integer, ByVal argY As Integer)
            Button = argButton
            shift = argShift
            x = argX
            y = argY
        End Sub
    End Class

    ''' <summary>
    ''' 旧VBイベント定義　BeforeEditModeEvent
    ''' </summary>
    ''' <remarks></remarks>
    Public Class _DSpreadEvents_BeforeEditModeEvent

        Public col As Integer                           'Event 変数用。
        Public row As Integer                           'Event 変数用。
        ''' <summary>
        ''' Typed with the BeforeEditModeActionConstants enumeration; cursorPos and cancel below are
        ''' plain Object, so handlers must know what type to store in them.
        ''' </summary>
        Public userAction As BeforeEditModeActionConstants     'Event 変数用。
        Public cursorPos As Object                      'Event 変数用。
        Public cancel As Object

    End Class
#End Region

    ''' <summary>
    ''' VBのspread印刷用クラス定義
    ''' </summary>
    ''' <remarks></remarks>
    Public Class fpSpreadPreview
        Inherits System.Windows.Forms.Control

        ' フィールドデフォルト値を設定する場合は、"とこのコメントを削除し、="とこのフィールドのデフォルト値に書き換える
        Private _AllowUserZoom As Boolean     'フィールド。
        ''' <summary>
        ''' Each field backs one property below. The class only stores these values; it has no
        ''' drawing or printing code of its own.
        ''' </summary>
        Private _GrayAreaColor As Color    'フィールド。
        Private _GrayAreaMarginH As Integer     'フィールド。
        Private _GrayAreaMarginType As PVGrayAreaMarginTypeConstants     'フィールド。
        Private _GrayAreaMarginV As Integer     'フィールド。
        ''' <summary>
        ''' Stored as a plain Integer with no checks.
        ''' </summary>
        Private _hWndSpread As Integer     'フィールド。
        Private _PageBorderColor As Color    'フィールド。
        Private _PageBorderWidth As Short      'フィールド。
        Private _PageShadowColor As Color    'フィールド。
        Private _PageShadowWidth As Short      'フィールド。
        Private _PageViewPercentage As Short      'フィールド。
        Private _PageViewType As PVPageViewTypeConstants     'フィールド。
        Private _ScrollBarH As PVScrollBarConstants     'フィールド。
        Private _ScrollBarV As PVScrollBarConstants     'フィールド。
        Private _ScrollIncH As Integer     'フィールド。
        Private _ScrollIncV As Integer     'フィールド。
        Private _PageMultiCntH As Short
        Private _PageMultiCntV As Short
        Private _PageGutterH As Integer     'フィールド。
        Private _PageGutterV As Integer     'フィールド。
        Private _ZoomState As PVZoomStateConstants     'フィールド。
        Private _ScriptEnhanced As Boolean     'フィールド。
        Private _BorderStyle As BorderStyleConstants

        ' フィールドメンバに対応するプロパティメンバ。プロパティメンバの名前はフィールド名から先頭のアンダースコアを除いたものですが、
        ' 自由に設定してください。
        Public Property AllowUserZoom() As Boolean
            Get
                Return Me._AllowUserZoom
            End Get
            Set(ByVal value As Boolean)

                Me._AllowUserZoom = value
            End Set
        End Property

        Public Property GrayAreaColor() As Color
            Get
                ' The getter always returns Color.White, whatever was set; the assigned value is
                ' kept only in the field.
                Return Color.White
            End Get
            Set(ByVal value As Color)

                Me._GrayAreaColor = value
            End Set
        End Property

        Public Property GrayAreaMarginH() As Integer
            Get
                Return Me._GrayAreaMarginH
            End Get
            Set(ByVal value As Integer)

                Me._GrayAreaMarginH = value
            End Set
        End Property

        Public Property GrayAreaMarginType() As PVGrayAreaMarginTypeConstants
            Get
                Return Me._GrayAreaMarginType
            End Get
            Set(ByVal value As PVGrayAreaMarginTypeConstants)

                Me._GrayAreaMarginType = value
            End Set
        End Property

        Public Property GrayAreaMarginV() As Integer
            Get
                Return Me._GrayAreaMarginV
            End Get
            Set(ByVal value As Integer)

                Me._GrayAreaMarginV = value
            End Set
        End Property

        Public Property hWndSpread() As Integer
            Get
                Return Me._hWndSpread
            End Get
            Set(ByVal value As Integer)

                Me._hWndSpread = value
            End Set
        End Property

        Public Property PageBorderColor() As Color
            Get
                ' The getter always returns Color.Black, and the set value stays in the field
                ' alone.
                Return Color.Black
            End Get
            Set(ByVal value As Color)

                Me._PageBorderColor = value
            End Set
        End Property

        Public Property PageBorderWidth() As Short
            Get
                Return Me._PageBorderWidth
            End Get
            Set(ByVal value As Short)

                Me._PageBorderWidth = value
            End Set
        End Property

        Public Property PageShadowColor() As Color
            Get
                ' As with PageBorderColor, the getter returns Color.Black regardless of the stored
                ' value.
                Return Color.Black
            End Get
            Set(ByVal value As Color)

                Me._PageShadowColor = value
            End Set
        End Property

        Public Property PageShadowWidth() As Short
            Get
                Return Me._PageShadowWidth
            End Get
            Set(ByVal value As Short)

                Me._PageShadowWidth = value
            End Set
        End Property

        Public Property PageViewPercentage() As Short
            Get
                Return Me._PageViewPercentage
            End Get
            Set(ByVal value As Short)

                Me._PageViewPercentage = value
            End Set
        End Property

        Public Property PageViewType() As PVPageViewTypeConstants
            Get
                Return Me._PageViewType
            End Get
            Set(ByVal value As PVPageViewTypeConstants)

                Me._PageViewType = value
            End Set
        End Property

        Public Property ScrollBarH() As PVScrollBarConstants
            Get
                Return Me._ScrollBarH
            End Get
            Set(ByVal value As PVScrollBarConstants)

                Me._ScrollBarH = value
            End Set
        End Property

        Public Property ScrollBarV() As PVScrollBarConstants
            Get
                Return Me._ScrollBarV
            End Get
            Set(ByVal value As PVScrollBarConstants)

                Me._ScrollBarV = value
            End Set
        End Property

        Public Property ScrollIncH() As Integer
            Get
                Return Me._ScrollIncH
            End Get
            Set(ByVal value As Integer)

                Me._ScrollIncH = value
            End Set
        End Property

        Public Property ScrollIncV() As Integer
            Get
                Return Me._ScrollIncV
            End Get
            Set(ByVal value As Integer)

                Me._ScrollIncV = value
            End Set
        End Property

        Public Property PageMultiCntH() As Short
            Get
                Return Me._PageMultiCntH
            End Get
            Set(ByVal value As Short)

                Me._PageMultiCntH = value
            End Set
        End Property

        Public Property PageMultiCntV() As Short
            Get
                Return Me._PageMultiCntV
            End Get
            Set(ByVal value As Short)

                Me._PageMultiCntV = value
            End Set
        End Property

        Public Property PageGutterH() As Integer
            Get
                Return Me._PageGutterH
            End Get
            Set(ByVal value As Integer)

                Me._PageGutterH = value
            End Set
        End Property

        Public Property PageGutterV() As Integer
            Get
                Return Me._PageGutterV
            End Get
            Set(ByVal value As Integer)

                Me._PageGutterV = value
            End Set
        End Property

        Public Property ZoomState() As PVZoomStateConstants
            Get
                Return Me._ZoomState
            End Get
            Set(ByVal value As PVZoomStateConstants)

                Me._ZoomState = value
            End Set
        End Property

        Public Property ScriptEnhanced() As Boolean
            Get
                Return Me._ScriptEnhanced
            End Get
            Set(ByVal value As Boolean)

                Me._ScriptEnhanced = value
            End Set
        End Property

        Public Property BorderStyle() As BorderStyleConstants
            Get
                Return Me._BorderStyle
            End Get
            Set(ByVal value As BorderStyleConstants)

                Me._BorderStyle = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' spreadセル固定位置レンダリング用クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CustomRenderer
        Implements ISelectionRenderer

        ''' <summary>
        ''' Set once by the constructor; every paint call reads sheet, cell and font data through
        ''' it.
        ''' </summary>
        Private spread As fpSpread

        Sub New(ByVal ss As fpSpread)
            spread = ss
        End Sub

        ''' <summary>
        ''' Paints over the default selection. A data cell gets a highlight fill, its two grid lines
        ''' and its own text; a row header gets the renderer's selected colors and the row label.
        ''' Every exception is swallowed by the empty Catch, so painting never throws, and a failure
        ''' simply leaves the area as it is.
        ''' </summary>
        Sub PaintSelection(ByVal g As System.Drawing.Graphics, ByVal x As Integer,
            ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) _
            Implements ISelectionRenderer.PaintSelection

            'デフォルトで描画されたカーソルを消すために
            'セル選択の場合とロー選択の場合の色及び範囲を求めて上から描画しなおす

            Try
                Dim hti As HitTestInformation = spread.HitTest(x, y)
                ' If the hit test finds nothing, the default selection drawing is left untouched.
                If hti Is Nothing Then Exit Sub

                Dim cr As FarPoint.Win.Spread.Model.CellRange
                ' Only the Cell and RowHeader hit types are repainted; any other area keeps its
                ' default look.
                If hti.Type = HitTestType.Cell Then
                    'セル選択の色および範囲を求める
                    '上記のx,yはVBのページ座標系なので
                    'さらにGetCellFromPixel()を使ってスプレッドのページ座標系に変換をおこなう
                    cr = spread.GetCellFromPixel(0, 0, x, y)
                    '書式設定プレビューで無いければcr.Row=-1となる
                    If cr.Row < 0 Or cr.Column < 0 Then Exit Sub

                    'cellオブジェクトの獲得
                    Dim myCell As Cell = spread.ActiveSheet.Cells(cr.Row, cr.Column)

                    '描画する矩形領域
                    Dim rect As New Rectangle(x, y, width, height)
                    '何らかの理由でセルがイメージセルの場合は処理を終了
                    If TypeOf myCell.CellType Is ImageCellType Then Exit Sub

                    '列オブジェクト
                    Dim myColumn As Column = spread.ActiveSheet.Columns(cr.Column)

                    '2013.03.18 SPREAD8 CustomRendererの色設定に対する判定を復元
                    'セルの背景色を求める
                    Dim backColor As Color = myCell.BackColor
                    If spread.ActiveSheet.GetStyleInfo(cr.Row, cr.Column).Locked Then backColor = spread.ActiveSheet.LockBackColor
                    If backColor = Color.Empty Then backColor = System.Drawing.SystemColors.Window
                    'セル選択の範囲を塗る
                    Using backBrush As System.Drawing.SolidBrush = New SolidBrush(SystemColors.Highlight)
                        ' Fills with the system highlight color rather than the cell's own back
                        ' color.
                        g.FillRectangle(backBrush, x, y, width, height)
                    End Using
                    'セルの枠を塗る
                    Dim GridLineColor As Color = spread.ActiveSheet.VerticalGridLine.Color
                    'セルの両端に線を引く
                    Using pen As System.Drawing.Pen = New Pen(GridLineColor)
                        ' Vertical lines are drawn at Left - 1 and Right - 1. For x = 10 and width
                        ' = 50, that puts them at x 9 and x 59.
                        g.DrawLine(pen, rect.Left - 1, rect.Top, rect.Left - 1, rect.Bottom)
                        g.DrawLine(pen, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom)

                        'セル選択の範囲内にテキストを描画する
                        '文字色を求める
                        Dim foreColor As Color = myCell.ForeColor
                        ' A locked cell uses the sheet's LockForeColor, and an empty color falls
                        ' back to White.
                        If spread.ActiveSheet.GetStyleInfo(cr.Row, cr.Column).Locked Then foreColor = spread.ActiveSheet.LockForeColor
                        If foreColor = Color.Empty Then foreColor = Color.White
                        'テキスト色を塗るためのブラシを作成する
                        Using foreBrush As System.Drawing.SolidBrush = New SolidBrush(foreColor)
                            'フォント情報を求める
                            Dim font As Font = myCell.Font
                            '2013.03.18 SPREAD8 フォント情報が空の場合のチェックを復元
                            '何らかの理由で取得できなかった場合の処理
                            If font Is Nothing Then
                                ' The font is looked up in order: the cell, then the sheet's
                                ' default style, then the control's own font.
                                font = spread.ActiveSheet.DefaultStyle.Font
                                If font Is Nothing Then
                                    font = spread.Font
                                End If
                            End If
                            'アラインメントを求める
                            Dim hAlignment As CellHorizontalAlignment = myCell.HorizontalAlignment
                            ' A column alignment other than General overrides the cell's own
                            ' alignment.
                            If myColumn.HorizontalAlignment <> CellHorizontalAlignment.General Then hAlignment = myColumn.HorizontalAlignment
                            Dim stringFormat As New System.Drawing.StringFormat()
                            Dim drawText As String = myCell.Text

                            ' The check reads the column's cell type, not the cell's. Wrapping
                            ' stays on only for a TextCellType column with WordWrap; every other
                            ' case draws on a single line.
                            If TypeOf myColumn.CellType Is TextCellType Then
                                Dim TextCell As TextCellType = myColumn.CellType
                                If Not TextCell.WordWrap Then    'WordWrapの場合は改行を行った上で中央表示にする
                                    stringFormat.FormatFlags = StringFormatFlags.NoWrap
                                End If
                            Else
                                stringFormat.FormatFlags = StringFormatFlags.NoWrap
                            End If
                            ''' セル内容の先頭空白を認識する
                            If String.IsNullOrEmpty(myCell.Text) = False Then
                                ' Horizontal alignment is set only when the text is not empty;
                                ' empty text keeps the default Near alignment.
                                Select Case hAlignment
                                    Case CellHorizontalAlignment.Center
                                        stringFormat.Alignment = StringAlignment.Center
                                    Case CellHorizontalAlignment.General
                                        stringFormat.Alignment = StringAlignment.Near
                                    Case CellHorizontalAlignment.Left
                                        stringFormat.Alignment = StringAlignment.Near
                                    Case CellHorizontalAlignment.Right
                                        ' This flag is combined with the NoWrap flag set above.
                                        stringFormat.FormatFlags = stringFormat.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
                                        ' Only the drawn text is trimmed; the cell keeps its value.
                                        drawText = drawText.TrimStart
                                        ' For example, "  12 " is drawn as "12 ".
                                        ' MeasureTrailingSpaces counts the trailing space, so the
                                        ' digits end one space short of the right edge.
                                        stringFormat.Alignment = StringAlignment.Far
                                End Select
                            End If
                            'テキストの垂直位置を求める
                            Select Case myCell.VerticalAlignment
                                Case CellVerticalAlignment.Top
                                    stringFormat.LineAlignment = StringAlignment.Near
                                Case CellVerticalAlignment.Bottom
                                    stringFormat.LineAlignment = StringAlignment.Far
                                Case CellVerticalAlignment.Center
                                    stringFormat.LineAlignment = StringAlignment.Center
                                ' Any other vertical alignment is drawn at the top,
                                ' the same as Top.
                                Case Else
                                    stringFormat.LineAlignment = StringAlignment.Near
                            End Select
                            'テキストを描画する
                            g.DrawString(drawText, font, foreBrush, rect, stringFormat)     'myCell.Textで該当セルの値を取得
                        End Using
                    End Using
                Else
                    ' A row header is repainted only when the sheet's row header default style has
                    ' a renderer.
                    If hti.Type = HitTestType.RowHeader Then
                        If spread.ActiveSheet.RowHeader.DefaultStyle.Renderer Is Nothing Then Exit Sub
                        'ローヘッダー選択の色及び範囲を求める
                        '上記のx,yはVBのページ座標系なので
                        'さらにGetCellFromPixel()を使ってスプレッドのページ座標系に変換をおこなう
                        '列は選択されていないものとして幅を1だけ広げた状態で求める
                        cr = spread.GetCellFromPixel(0, 0, x + width, y)
                        '書式設定プレビューでないければcr.Row=-1となる
                        If cr.Row < 0 Then Exit Sub

                        'cellオブジェクトの獲得
                        Dim myCell As Cell = spread.ActiveSheet.RowHeader.Cells(cr.Row, 0)

                        '描画する矩形領域
                        Dim rect As New Rectangle(x, y, width, height)

                        Dim renderer As EnhancedRowHeaderRenderer
                        ' The implicit conversion needs an EnhancedRowHeaderRenderer. Any other
                        ' renderer type throws here, the empty Catch swallows the exception, and
                        ' nothing more is drawn.
                        renderer = spread.ActiveSheet.RowHeader.DefaultStyle.Renderer
                        '選択領域を背景色で塗る
                        Using backBrush As System.Drawing.SolidBrush = New SolidBrush(renderer.SelectedBackgroundColor)
                            g.FillRectangle(backBrush, x, y, width, height)
                        End Using

                        'セルの枠を塗る
                        Using pen As System.Drawing.Pen = New Pen(renderer.SelectedGridLineColor)
                            ' The border starts at y - 1, so its top edge overlaps the bottom line
                            ' of the row above.
                            g.DrawRectangle(pen, x, y - 1, width, height)
                        End Using

                        Dim font As Font = myCell.Font
                        If font Is Nothing Then
                            ' The font is looked up in order: the header cell, then the sheet's
                            ' default row, then the control's own font.
                            font = spread.ActiveSheet.Rows.Default.Font
                            If font Is Nothing Then
                                font = spread.Font
                            End If
                        End If
                        Dim stringFormat As New System.Drawing.StringFormat()
                        stringFormat.Alignment = StringAlignment.Center
                        stringFormat.LineAlignment = StringAlignment.Center
                        Dim s As String
                        If String.IsNullOrWhiteSpace(myCell.Text) Then
                            ' A blank header shows the one-based row number; for example, row
                            ' index 4 is drawn as "5".
                            s = myCell.Row.Index + 1
                        Else
                            s = myCell.Text 'myCell.Textで該当セルの値を取得
                        End If
                        ' Header text is always drawn in black, centred both ways.
                        g.DrawString(s, font, Brushes.Black, rect, stringFormat)

                    End If
                End If

            Catch ex As Exception

            End Try
        End Sub

    End Class
End Namespace
