' Turns the spread grid's edit, data, mouse, key and tooltip events into 1-based event objects for
' its hosts, and keeps edit state in fields shared between the handlers. EditModeStarting stores
' the starting value in edit_before, raises BeforeEditMode, then calls CellEditEvent with mode 1.
' EditModeOff later calls CellEditEvent with mode 0, which compares the current text with
' edit_before to decide whether Change2 fires. The data model's Changed handler trims text cells
' and editable combo cells to MaxLength Shift-JIS bytes. The EditMode setter cancels the saved
' starting and click arguments, and changeInputMap swaps the Ctrl+C, V, X and Delete bindings.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FenleTra
Imports FenleTra.Migration.Controls.FPSpreadADO

Namespace FPSpreadADO
    Partial Public Class fpSpread
        Inherits FarPoint.Win.Spread.FpSpread

        'Ver010.0.9.0(2016/08/28) 着手 11月対応 GrapeCity対応
        '(2017/06/07)
        ''' <summary>
        ''' Raises Change2 and Evt_EditMode with 1-based positions. Mode 1 is sent when editing
        ''' starts and 0 when it ends. Example: row 0, column 2 is reported as col 3, row 1.
        ''' </summary>
        Private Sub CellEditEvent(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs, mode As Integer)
            ' editValue is the text compared with edit_before. It stays empty when no combo editor
            ' is open and a non-combo cell holds Nothing.
            Dim editValue As String = ""
            ' Set only when the value came from a non-combo cell's Value. On mode 0 it makes an
            ' unchanged value still count as a change.
            Dim blnEdit_ValString As Boolean = False
            Dim blnChange As Boolean
            'Ver010.0.9.0(2017/03/10) ComboBoxが複数行ある時がおかしい。Activecellが一つ上になる IEDITだと正しい。
            Dim combo1 As FarPoint.Win.FpCombo = TryCast(EditingControl, FarPoint.Win.FpCombo)
            If combo1 Is Nothing Then
                ' The cell's own combo type is checked first, then the column's. In both cases the
                ' displayed Text is compared, which is the same source EditModeStarting uses for
                ' edit_before.
                If Me.Sheets(0).ActiveCell.CellType IsNot Nothing AndAlso TypeOf Me.Sheets(0).ActiveCell.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                    editValue = Me.Sheets(0).ActiveCell.Text
                ElseIf Me.Sheets(0).ActiveColumn.CellType IsNot Nothing AndAlso TypeOf Me.Sheets(0).ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                    editValue = Me.Sheets(0).ActiveCell.Text
                Else
                    ' Other cells use Value.ToString. A Nothing value leaves editValue empty.
                    If Me.Sheets(0).ActiveCell.Value IsNot Nothing Then
                        blnEdit_ValString = True
                        editValue = Me.Sheets(0).ActiveCell.Value.ToString
                    End If
                End If
            Else
                If String.IsNullOrEmpty(CType(combo1, FarPoint.Win.SuperEditBase).SelectedText) Then
                    editValue = combo1.Text
                Else
                    editValue = CType(combo1, FarPoint.Win.SuperEditBase).SelectedText
                End If
            End If
            'Ver010.0.9.0(2017/03/10) GrapeCityの問題でEditModeOff時の値がSubClass化で取得できないのと
            'Set_Value発生時のプログラム部分との連動で差異が発生

            'Ver010.0.9.0(2017/06/07) blnEditChange追加
            If mode = 0 And blnEditChange Then
                blnChange = True
                'Ver010.0.9.0:Fix(2016/07/13) EditMode開始時と比較してテキストが変化していたら変更があったと認識
            ElseIf editValue = edit_before Then
                If mode = 0 And blnEdit_ValString Then
                    blnChange = True
                End If
            Else
                blnChange = True
            End If
            ' Cleared on every call, so one forced change is reported at most once.
            blnEditChange = False
            'End Ver010.0.9.0:Fix
            Dim blnUpdate As Boolean
            Dim evtRow As Integer
            Dim evtCol As Integer
            If blnChange Then
                blnUpdate = True
                ' edit_before moves to the new value, so a later comparison against the same text
                ' finds no difference unless another rule applies.
                edit_before = editValue     'Ver010.0.9.0(2016/08/28) GrapeCity_ES24319対応追加
                RaiseEvent Change2(sender, New _DSpreadEvents_ChangeEvent(e.Column + 1, e.Row + 1))
            Else
                blnUpdate = False
            End If

            evtCol = e.Column + 1
            evtRow = e.Row + 1
            ' Evt_EditMode is raised on every call. blnUpdate tells the host whether Change2 was
            ' raised just before. The attached starting arguments may be Nothing.
            Dim evt As New _DSpreadEvents_EditModeEvent(evtCol, evtRow, mode, blnUpdate)
            '----- Java移行用 ----- IN
            evt.OrignalEventArg = _e_EditModeStartingEventArgs
            '----- Java移行用 ----- OUT
            RaiseEvent Evt_EditMode(sender, evt)
        End Sub

        ''' <summary>
        ''' Left empty. Edit changes are detected in CellEditEvent by comparing with edit_before.
        ''' </summary>
        Private Sub fpSpread_EditChange(sender As Object, e As EditorNotifyEventArgs) Handles Me.EditChange
            'Ver010.0.9.0(2017/06/07) 
            'EditChangeのイベントは呼ばれないみたい、キーステータスが変わったらイベント発生 2017/06/29追加
        End Sub

        Private Sub datamodel_Changed(sender As Object, e As SheetDataModelEventArgs) Handles datamodel.Changed
            ' Only CellsUpdated changes matter. Other model changes return before bUpdate is
            ' touched.
            If e.Type <> SheetDataModelEventType.CellsUpdated Then
                Return
            End If
            ' Marks that a cell value was written since EditModeStarting cleared bUpdate.
            bUpdate = True

            'Ver010.0.9.0(2016/08/28) Java問題対応
            Try
                ' Limits are counted in Shift-JIS bytes, so a double-byte char uses two of
                ' MaxLength.
                Dim encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")

                If TypeOf Me.ActiveSheet.GetCellType(e.Row, e.Column) Is FarPoint.Win.Spread.CellType.TextCellType Then
                    Dim aType As FarPoint.Win.Spread.CellType.TextCellType = Me.ActiveSheet.GetCellType(e.Row, e.Column)
                    Dim strText As String = datamodel.GetValue(e.Row, e.Column)
                    If strText IsNot Nothing Then
                        Dim intByteCount As Integer = encode.GetByteCount(strText)
                        If aType.MaxLength > 0 AndAlso intByteCount > aType.MaxLength Then
                            ' Example with MaxLength 5 and text "ABあい" (6 bytes): the first 5
                            ' bytes decode to "ABあ" plus a fallback char for the lone lead byte.
                            ' That result is not a prefix of the text, so one char is dropped,
                            ' leaving "ABあ" at 4 bytes.
                            Dim cString As Char() = encode.GetChars(encode.GetBytes(strText), 0, aType.MaxLength)
                            ' The last decoded char is dropped when the decoded text is not a
                            ' prefix of the original text or is still too long. This removes the
                            ' char left by a split double-byte char and keeps a cleanly cut string.
                            If encode.GetByteCount(cString) > aType.MaxLength OrElse Not strText.StartsWith(New String(cString), System.StringComparison.Ordinal) Then
                                Array.Resize(Of Char)(cString, cString.Length - 1)
                            End If

                            ' If this write raises Changed again, the trimmed text is already
                            ' within MaxLength, so no further write happens.
                            datamodel.SetValue(e.Row, e.Column, (New String(cString)) + "")   'Ver010.0.9.0(2017/08/31) GrapeCity対応
                        End If
                    End If
                End If

                ' Combo cells are trimmed by the same prefix rule, but only when the type is
                ' Editable and MaxLength is positive.
                If TypeOf Me.ActiveSheet.GetCellType(e.Row, e.Column) Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                    Dim aType As FarPoint.Win.Spread.CellType.ComboBoxCellType = Me.ActiveSheet.GetCellType(e.Row, e.Column)
                    Dim strText As String = datamodel.GetValue(e.Row, e.Column)
                    If strText IsNot Nothing Then
                        If aType.MaxLength > 0 AndAlso aType.Editable Then
                            Dim intByteCount As Integer = encode.GetByteCount(strText)
                            If intByteCount > aType.MaxLength Then
                                Dim cString As Char() = encode.GetChars(encode.GetBytes(strText), 0, aType.MaxLength)
                                If encode.GetByteCount(cString) > aType.MaxLength OrElse Not strText.StartsWith(New String(cString), System.StringComparison.Ordinal) Then
                                    Array.Resize(Of Char)(cString, cString.Length - 1)
                                End If

                                datamodel.SetValue(e.Row, e.Column, (New String(cString)) + "")  'Ver010.0.9.0(2017/08/31) GrapeCity対応
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try

            'Ver010.0.9.0(2017/08/31) それと、ComboBoxCellTypeの時なんだけど、
            '"断定不能"という文字列を入れると、入力三の最後の文字も欠けるみたいだ。文字数の制限にCellTypeのMaxLengthを使っていたんだけど、それを使わずにコードでByte文字列にコンバートして処理するように修正しました。
        End Sub


        Public Overloads Property EditMode() As Boolean
            Get
                Return MyBase.EditMode
            End Get
            Set(ByVal value As Boolean)
                ' Setting True first moves the active cell to _Row, _Col and forgets any saved
                ' starting and click arguments.
                If value = True Then
                    Me.Sheets(0).SetActiveCell(_Row, _Col)
                    'Ver010.0.9.0(2017/08/10) EditModeStartの想定外の手法に対応
                    _e_EditModeStartingEventArgs = Nothing
                    _e_CellClickEventArgs = Nothing
                Else
                    'Ver010.0.6.0 cancelが設定さない現象を追加　20150306
                    'MyBase.EditMode = value を呼ぶと EditMode_Runningの値がTrueのまま残り
                    '文脈によってはEditMode Offイベントが正常に動作しない。
                    'Ver010.0.9.0(2017/08/10) EditMode解除時にプロパティに未設定だとイベントが設定されない
                    'Ver010.0.9.0(2017/08/30) FpSpread 4.3 対応 文脈によってはEditMode Offイベントが正常に動作しない。
                    If _e_EditModeStartingEventArgs IsNot Nothing Then
                        ' Setting False cancels the edit start or click that is still being
                        ' processed, if one was saved.
                        _e_EditModeStartingEventArgs.Cancel = True
                    End If
                    If _e_CellClickEventArgs IsNot Nothing Then
                        _e_CellClickEventArgs.Cancel = True
                    End If
                End If
                ' The base property is written only on a real change. The cancel flags above are
                ' still applied when the value is equal.
                If MyBase.EditMode = value Then
                    Return
                End If

                MyBase.EditMode = value
            End Set
        End Property

        Private Sub FpSpread1_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EditModeStarting
            ' Button cells never enter editing. The start is cancelled and reported as
            ' ButtonClickedEvent instead; that handler reads the active cell, so the empty editor
            ' argument is enough.
            If Me.Sheets(0).ActiveCell IsNot Nothing AndAlso TypeOf Me.Sheets(0).ActiveCell.CellType Is FarPoint.Win.Spread.CellType.ButtonCellType Then
                Dim ev As FarPoint.Win.Spread.EditModeStartingEventArgs = TryCast(e, FarPoint.Win.Spread.EditModeStartingEventArgs)
                If ev IsNot Nothing Then
                    ev.Cancel = True
                End If
                fpSpread_ButtonClicked(Me, New FarPoint.Win.Spread.EditorNotifyEventArgs(Nothing, Nothing, Me.Sheets(0).ActiveRow.Index, Me.Sheets(0).ActiveColumn.Index))
                Return
            End If

            'Ver010.0.9.0(2017/08/10) EditModeStartの想定外の手法に対応
            If TypeOf e Is EditModeStartingEventArgs Then
                ' Saved so the EditMode setter can cancel this start and CellEditEvent can attach
                ' it to Evt_EditMode.
                _e_EditModeStartingEventArgs = CType(e, EditModeStartingEventArgs)
            Else
                _e_EditModeStartingEventArgs = Nothing
            End If
            '---------------------------

            bUpdate = False

            'Ver010.0.9.0(2016/08/28) Java問題対応
            If Not TypeOf Me.Sheets(0).ActiveCell.Value Is Image Then   'Ver010.0.9.0(2017/12/26) 
                ' Reached only when the active cell's value is not an Image. Image cells raise
                ' neither BeforeEditMode nor the mode 1 event. Combo cells store their Text and
                ' others store their Value, matching how CellEditEvent reads editValue.
                If Me.Sheets(0).ActiveCell.CellType Is Nothing AndAlso TypeOf Me.Sheets(0).ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                    edit_before = Me.Sheets(0).ActiveCell.Text
                ElseIf Me.Sheets(0).ActiveCell.CellType IsNot Nothing AndAlso TypeOf Me.Sheets(0).ActiveCell.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                    edit_before = Me.Sheets(0).ActiveCell.Text
                Else
                    edit_before = Me.Sheets(0).ActiveCell.Value
                End If

                Dim ev As New _DSpreadEvents_BeforeEditModeEvent()
                ' Positions are 1-based: active row index 0 becomes row 1.
                ev.row = Me.ActiveSheet.ActiveRow.Index + 1
                ev.col = Me.ActiveSheet.ActiveColumn.Index + 1

                ' Edits started by code are reported as code. Otherwise the report is mouse if the
                ' left button is down at this moment, and keyboard if not.
                If isByCode Then
                    ev.userAction = BeforeEditModeActionConstants.BeforeEditModeCode
                Else
                    If Control.MouseButtons = MouseButtons.Left Then
                        ev.userAction = BeforeEditModeActionConstants.BeforeEditModeMouse
                    Else
                        ev.userAction = BeforeEditModeActionConstants.BeforeEditModeKeyboard
                    End If
                End If

                RaiseEvent BeforeEditMode(sender, ev)
                ' Its return value is not used here.
                getComboCellTypeCurrent(True, Me.ActiveSheet.ActiveCell.Row.Index, Me.ActiveSheet.ActiveCell.Column.Index)
                ' edit_before was just read from the same cell, so this mode 1 call normally finds
                ' no difference and raises no Change2.
                Call CellEditEvent(sender, New FarPoint.Win.Spread.EditorNotifyEventArgs(Nothing, sender, sender.Sheets(0).ActiveCell.Row.Index, sender.Sheets(0).ActiveCell.Column.Index), 1)
            End If
        End Sub

        ''' <summary>
        ''' Lets the next EditModeOff run its processing even if the grid has lost focus. The flag
        ''' is cleared there once it is used.
        ''' </summary>
        Public Sub SetFocedEditModeOff()
            Me._blnFocedEditModeOff = True
        End Sub

        Private Sub FpSpread1_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EditModeOff
            'Ver010.0.9.0(2015/02/19) 入力マップクリア処理追加
            changeInputMap(False)
            'Ver010.0.9.0(2017/04/03) if使用
            If Not ((Not Me.Focused) AndAlso (Not Me._blnFocedEditModeOff)) Then
                ' Reached only when the grid has focus or SetFocedEditModeOff was called.
                ' Otherwise no mode 0 event is raised and blnComboSelChange is left as it is.
                Me._blnFocedEditModeOff = False

                'Ver010.0.9.0(2016/09/11) GrapeCity対応 
                Dim grid As fpSpread = CType(sender, fpSpread)
                Dim FpCombo1 As FarPoint.Win.FpCombo
                FpCombo1 = Nothing
                ' EditingControl_KeyDown is detached from any non-combo editor when editing ends.
                If grid.EditingControl IsNot Nothing AndAlso TypeOf grid.EditingControl Is FarPoint.Win.FpCombo Then
                    FpCombo1 = DirectCast(grid.EditingControl, FarPoint.Win.FpCombo)
                Else
                    If grid.EditingControl IsNot Nothing Then
                        RemoveHandler grid.EditingControl.KeyDown, AddressOf Me.EditingControl_KeyDown
                    End If
                End If

                'Ver010.0.9.0(2016/11/28) CheckBox処理依存の解消 ポイント Dialog.Designer.vb
                If _blnCheckBoxCellEditOn Then
                    ' The checkbox handler is removed once and the flag cleared, so a later edit
                    ' end does not try to remove it again.
                    If grid.EditingControl IsNot Nothing AndAlso TypeOf grid.EditingControl Is FarPoint.Win.FpCheckBox Then
                        _blnCheckBoxCellEditOn = False
                        RemoveHandler CType(grid.EditingControl, FarPoint.Win.FpCheckBox).CheckChanged, AddressOf FpCheckbox_CheckChanged
                    End If
                End If
                '356の_EditModeChangeイベント対応発生時の _blnCheckBoxCellEditOn対応処理 ポイント SkColDefault.vb

                Dim ct As FarPoint.Win.Spread.CellType.ComboBoxCellType = Nothing

                If Me.ActiveSheet.ActiveCell IsNot Nothing Then
                    ' ct is Nothing for non-combo cells, which then always get the mode 0 event.
                    ct = getComboCellTypeCurrent(True, grid.ActiveSheet.ActiveCell.Row.Index, grid.ActiveSheet.ActiveCell.Column.Index)
                    Dim evoff As New FarPoint.Win.Spread.EditorNotifyEventArgs(Nothing, sender, grid.Sheets(0).ActiveCell.Row.Index, grid.Sheets(0).ActiveCell.Column.Index)
                    ' ac re-selects the cell that was being edited before the mode 0 event is
                    ' raised.
                    Dim ac As System.Action =
                        Sub()
                            Me.ActiveSheet.SetActiveCell(evoff.Row, evoff.Column, False)
                        End Sub
                    ' Without a selection change, a combo re-selects the cell and reports, but a
                    ' locked cell does so only when its column is unlocked. After a selection
                    ' change, only editable combos report, and the active cell is not moved.
                    If ct IsNot Nothing AndAlso TypeOf ct Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                        If blnComboSelChange = False Then
                            If Me.ActiveSheet.ActiveCell.Locked Then
                                If Me.ActiveSheet.ActiveColumn.Locked = False Then
                                    ac()
                                    CellEditEvent(sender, evoff, 0)
                                End If
                            Else
                                ac()
                                CellEditEvent(sender, evoff, 0)
                            End If
                        Else
                            If ct.Editable Then
                                CellEditEvent(sender, evoff, 0)
                            End If
                        End If
                    Else
                        CellEditEvent(sender, evoff, 0)
                    End If
                End If
                ' Reset so the next edit end starts without a pending selection change.
                blnComboSelChange = False
            End If
        End Sub

        'Ver010.0.9.0(2015/02/19) 
        '入力マップクリア処理追加（FpSpreadのMouseオーバー取得処理時に、本船にCtrl+C、Ctrl+V の処理が混入するのを防ぐため
        Private Function changeInputMap(blnClear_Or_ClipBoardSet As Boolean) As Boolean
            'ClipBoardセットできない事象対応 Ver010.0.9.0(2017/07/12)
            Dim imap As New FarPoint.Win.Spread.InputMap
            'clear がされると入力マップを一旦クリアする
            imap = GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal)

            ' The key variable is reused for Ctrl+C, then V, X and Delete.
            Dim key As Keystroke = New Keystroke(System.Windows.Forms.Keys.C, System.Windows.Forms.Keys.Control)
            If blnClear_Or_ClipBoardSet Then    'True:Clear False:ClipBoardSet
                ' True restores copy, paste and cut (Ctrl+Delete also cuts) only when Ctrl+C is
                ' currently bound to None, and records this in _blnInputMapUpdate.
                If imap IsNot Nothing AndAlso imap.Get(key) = "None" Then
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.ClipboardCopy)
                    key = New Keystroke(System.Windows.Forms.Keys.V, System.Windows.Forms.Keys.Control)
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.ClipboardPaste)
                    key = New Keystroke(System.Windows.Forms.Keys.X, System.Windows.Forms.Keys.Control)
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.ClipboardCut)
                    key = New Keystroke(System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Control)
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.ClipboardCut)

                    ' The changed map is written back for the focused, normal-mode grid.
                    SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal, imap)
                    _blnInputMapUpdate = True
                End If
            Else
                ' False sets all four keys back to None only after a restore was recorded. A
                ' second call, or a call without a prior restore, changes nothing.
                If _blnInputMapUpdate Then
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.None)
                    key = New Keystroke(System.Windows.Forms.Keys.V, System.Windows.Forms.Keys.Control)
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.None)
                    key = New Keystroke(System.Windows.Forms.Keys.X, System.Windows.Forms.Keys.Control)
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.None)
                    key = New Keystroke(System.Windows.Forms.Keys.Delete, System.Windows.Forms.Keys.Control)
                    imap.Remove(key)
                    imap.Put(key, FarPoint.Win.Spread.SpreadActions.None)
                    SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, FarPoint.Win.Spread.OperationMode.Normal, imap)
                    _blnInputMapUpdate = False
                End If
            End If

            ' The result is always True and callers here ignore it.
            Return True
        End Function

        Private Sub EditingControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            ' Only a plain Enter, without Shift or Control, is acted on.
            If e.Shift OrElse e.Control Then
                Return
            End If
            If e.KeyCode <> Keys.Enter Then
                Return
            End If
            ' The column type of _Col is checked, not the cell's own type.
            Dim ct As FarPoint.Win.Spread.CellType.TextCellType = TryCast(Me.Sheets(0).Columns(_Col).CellType, FarPoint.Win.Spread.CellType.TextCellType)
            If ct Is Nothing Then
                Return
            End If
            If ct.Multiline = False Then
                Return
            End If
            ' Goes through the overloaded setter, so the saved starting and click arguments are
            ' cancelled as well.
            EditMode = False        'Enterキー押しがUI処理で期待通りの動作するよう、LostFocus処理に入る前に補正措置
        End Sub

        ''' <summary>
        ''' Builds a new grid that copies size, docking, locking, scroll, grid-line and header
        ''' settings, the focused input map and the visual style, then the per-column settings.
        ''' </summary>
        Public Function Clone(ByVal argParent As System.Windows.Forms.Control) As fpSpread
            Try
                'Ver010.0.9.0(2017/02/18) サブクラス化
                Dim obj As New fpSpread()
                '------------------------------------------------------------------------
                obj.VisibleCols = Me.VisibleCols
                obj.MaxCols = Me.MaxCols
                obj.MaxRows = Me.MaxRows
                obj.Height = Me.Height
                obj.Width = Me.Width
                obj.Dock = Me.Dock
                obj.Visible = Me.Visible
                obj.Lock = Me.Lock
                obj._ItemData = Me._ItemData
                obj.Parent = Me.Parent
                obj.Anchor = Me.Anchor
                obj.Left = Me.Left
                obj.Top = Me.Top
                obj.AllowCellOverflow = Me.AllowCellOverflow
                obj.OperationMode = Me.OperationMode
                obj.HorizontalScrollBarPolicy = Me.HorizontalScrollBarPolicy
                obj.VerticalScrollBarPolicy = Me.VerticalScrollBarPolicy
                obj.Sheets(0).LockBackColor = Me.LockBackColor
                obj.Protect = Me.Protect
                obj.BorderCollapse = Me.BorderCollapse
                obj.DisplayRowHeaders = Me.DisplayRowHeaders
                obj.ColHeaderDisplay = Me.ColHeaderDisplay
                obj.GridColor = Me.GridColor
                obj.GridShowHoriz = Me.GridShowHoriz
                obj.GridShowVert = Me.GridShowVert
                obj.行高さ自動調整 = Me.行高さ自動調整
                obj.Sheets(0).ColumnHeaderAutoText = Me.Sheets(0).ColumnHeaderAutoText
                obj.Sheets(0).RowHeaderAutoText = Me.Sheets(0).RowHeaderAutoText

                'ClipBoardセットできない事象対応 Ver010.0.9.0(2017/07/12)、予期せぬ滅茶苦茶な入力マップ対応 Ver012.0.2.0(2017/12/11)
                '入力マップのセット
                Dim imap As New FarPoint.Win.Spread.InputMap
                ' The single-argument overload reads the WhenFocused map, and that map is handed
                ' to the clone as is.
                imap = GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused)
                'ver012.0.0.0(2017/08/23) GrapeCityスプレッド4.5アップデート時対応 インプットマップ不具合 
                obj.SetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused, imap)

                obj.SS_VisualStyles = Me.SS_VisualStyles
                SetSheet_DefaultStyle(obj.Sheets(0))
                '------------------------------------------------------------------------
                'イベント処理のクローン化
                AddHandler obj.EditModeOff, AddressOf FpSpread1_EditModeOff
                ' These delegates are bound to this instance. The clone's events therefore also
                ' run code against this grid's fields, besides the clone's own Handles-wired
                ' methods.
                AddHandler obj.EditModeOn, AddressOf FpSpread1_EditModeOn
                AddHandler obj.CellDoubleClick, AddressOf FpSpread1_DoubleClick
                AddHandler obj.MouseUp, AddressOf FpSpread1_MouseUp
                AddHandler obj.LeaveCell, AddressOf fpSpread_LeaveCell
                AddHandler obj.Change, AddressOf fpSpread_Change
                Dim cnt As Integer
                ' Only columns 0 to VisibleCols-1 are copied. Example: with VisibleCols 3, columns
                ' 0, 1 and 2 get header row 0 text, width, visibility, cell type, alignment and
                ' lock.
                For cnt = 0 To Me.VisibleCols - 1
                    '------------
                    obj.Sheets(0).ColumnHeader.Cells.Get(0, cnt).Value = Me.Sheets(0).ColumnHeader.Cells.Get(0, cnt).Value
                    obj.Sheets(0).Columns.Item(cnt).Width = Me.Sheets(0).Columns.Item(cnt).Width
                    obj.Sheets(0).Columns.Item(cnt).Visible = Me.Sheets(0).Columns.Item(cnt).Visible
                    obj.Sheets(0).Columns.Item(cnt).CellType = Me.Sheets(0).Columns.Item(cnt).CellType
                    obj.ActiveSheet.Columns(cnt).HorizontalAlignment = Me.Sheets(0).Columns(cnt).HorizontalAlignment
                    obj.ActiveSheet.Columns(cnt).VerticalAlignment = Me.Sheets(0).Columns(cnt).VerticalAlignment
                    obj.Sheets(0).Columns.Item(cnt).Locked = Me.Sheets(0).Columns.Item(cnt).Locked
                Next
                ' With no argParent, the clone stays on this grid's parent. Otherwise it is moved
                ' into argParent and sized to fill it.
                If argParent Is Nothing Then
                    If Me.Parent IsNot Nothing Then
                        Me.Parent.Controls.Add(obj)
                    End If
                Else
                    obj.Width = argParent.Width
                    obj.Height = argParent.Height
                    argParent.Controls.Add(obj)
                End If
                Clone = obj
            Catch ex As Exception
                ' On any failure a message box shows the exception and Clone returns Nothing.
                MessageBox.Show(ex.ToString)
            End Try
        End Function

        '８月対応 セル検証ロジックの仕様変更に伴う デフォルトのセル検証処理に変更
        Private Sub fpSpread_LeaveCell(sender As Object, e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles Me.LeaveCell
            ' Old and new positions are made 1-based. Example: leaving row 0, column 1 for row 1,
            ' column 1 gives col 2, row 1 to col 2, row 2.
            Dim ev As New _DSpreadEvents_LeaveCellEvent(e.Column + 1, e.Row + 1, e.NewColumn + 1, e.NewRow + 1)
            ' Reset before raising, so handlers never see the previous move's cancel value.
            blnLeaveCell_Cancel = False
            RaiseEvent LeaveCell2(sender, ev)
            ' A host's cancel keeps the active cell in place. The same value is kept in
            ' blnLeaveCell_Cancel for other code to read.
            e.Cancel = ev.cancel
            blnLeaveCell_Cancel = ev.cancel
        End Sub

        Private Sub fpSpread_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            'Ver010.0.9.0(2016/02/16) ＤＢ参照処理（コモン問題対応）
            Keylog = Nothing
            Dim mbtn As ControlManager.stMouseEvent = ControlManager.conv_MouseEvent(e)
            ' conv_MouseEvent turns the button and modifier state into short codes for the event
            ' object.
            Dim ev As New _DSpreadEvents_MouseDownEvent(mbtn.shortButton, mbtn.shortShift, e.X, e.Y)
            Dim myCM As New ControlManager
            ' Dispatched through ControlManager by the event name "MouseDown" together with the
            ' converted event object.
            myCM.汎用メソッド呼び出し(Me, "MouseDown", Me, ev)
        End Sub


        Private Sub fpSpread_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
            Try
                Dim mbtn As ControlManager.stMouseEvent = ControlManager.conv_MouseEvent(e)
                Dim ev As New _DSpreadEvents_MouseMoveEvent(mbtn.shortButton, mbtn.shortShift, e.X, e.Y)
                Dim myCM As New ControlManager
                ' Same dispatch as MouseDown, under the name "MouseMove", on every pointer move.
                myCM.汎用メソッド呼び出し(Me, "MouseMove", Me, ev)
            Catch ex As Exception
                MessageBox.Show("fpSpread_MouseMove error")
            End Try
        End Sub

        Private Sub FpSpread1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            Try
                Dim mbtn As ControlManager.stMouseEvent = ControlManager.conv_MouseEvent(e)
                Dim ev As New _DSpreadEvents_MouseUpEvent(mbtn.shortButton, mbtn.shortShift, e.X, e.Y)
                Dim myCM As New ControlManager
                ' Same dispatch under "MouseUp". The clone's MouseUp also arrives here through the
                ' delegate added in Clone.
                myCM.汎用メソッド呼び出し(Me, "MouseUp", Me, ev)
            Catch ex As Exception
                MessageBox.Show(ex.StackTrace.ToString)
            End Try
        End Sub

        Private Sub fpSpread_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles Me.ButtonClicked
            Dim ev As New _DSpreadEvents_ButtonClickedEvent
            ' The position comes from the active cell, not from e, so the call from the editing
            ' start that passes no editor still reports the right cell.
            ev.row = Me.ActiveSheet.ActiveRow.Index + 1
            ev.col = Me.ActiveSheet.ActiveColumn.Index + 1
            RaiseEvent ButtonClickedEvent(sender, ev)
        End Sub

        Private Sub fpSpread_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles Me.CellClick
            Dim myCM As New ControlManager
            ' The click is forwarded under the name "Click", with arguments built by
            ' cellClick_Col_row.
            myCM.汎用メソッド呼び出し(Me, "Click", Me, cellClick_Col_row(e))
        End Sub

        Private Sub fpSpread_ColumnWidthChanged(sender As Object, e As FarPoint.Win.Spread.ColumnWidthChangedEventArgs) Handles Me.ColumnWidthChanged
            'Ver010.0.8.0(2015/01/29) 
            'Ver010.0.9.0(2016/02/21) Col,Row,Indexは1から
            Dim ev As New _DSpreadEvents_ColWidthChangeEvent()
            ' Only the first extent is reported, and an empty list raises nothing. Example:
            ' zero-based columns 2 to 4 are reported as col1 3 and col2 5.
            If e.ColumnList.Count > 0 Then
                Dim objex As FarPoint.Win.Spread.ColumnWidthChangeExtents = e.ColumnList(0)
                ev.col1 = objex.FirstColumn + 1
                ev.col2 = objex.LastColumn + 1
                RaiseEvent ColWidthChange(sender, ev)
            End If
        End Sub

        Private Sub fpSpread_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
            ' The key is stored in Keylog so later handlers can read it until the next mouse
            ' press.
            ControlManager.GetRealActiveControl(Me)
            Keylog = e
            Dim CM As New ControlManager
            ' The method name comes from the part after the first underscore. Example: Name
            ' "ss_Detail" looks for "Detail_KeyDown" on the parent container. Names without an
            ' underscore raise nothing.
            Dim spl() As String = Split(Me.Name, "_")
            If spl.Length >= 2 Then
                Dim aMethod As String = spl(1) + "_KeyDown"
                If CM.クラス内メソッドの存在(CType(ControlManager.getParentContainerControl(DirectCast(sender, System.ComponentModel.Component)), System.Windows.Forms.Control), aMethod) Then
                    ' The event is raised only when that method exists, and it carries just Shift
                    ' and the key code.
                    Dim ev As New _DSpreadEvents_KeyDownEvent
                    ev.shift = e.Shift
                    ev.keyCode = e.KeyCode
                    CM.汎用メソッド呼び出し(Me, "KeyDown", Me, ev)
                End If
            End If
        End Sub


        Private Sub fpSpread_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        End Sub

        Private Sub fpSpread_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        End Sub

        Private Sub fpSpread_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles Me.TextTipFetch
            ' The control-level ToolTipText is shown for every cell. A blank or whitespace-only
            ' value hides the tip.
            Dim strToolTip As String = ToolTipText
            If String.IsNullOrWhiteSpace(strToolTip) Then
                e.ShowTip = False
                Return
            End If

            e.TipText = strToolTip
            e.ShowTip = True
        End Sub


    End Class
End Namespace
