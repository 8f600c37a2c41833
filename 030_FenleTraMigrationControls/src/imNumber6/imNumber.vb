' Wraps the base numeric edit control in VB6-style members, such as OLE colour integers, hWnd,
' ToolTipText and an Object-typed Value, so migrated forms can keep their property and event
' calls. Format and DisplayFormat set the display pattern and derive an edit pattern through
' EditFormatString. MaxValue and MinValue feed a single post-validation interval through
' SetMaxValueMinValue. Value writes go to Text or the base Value depending on TextDetached, while
' TextChanged raises Change for focused edits. Opening the drop-down or clicking its button
' dispatches DropOpen, then moveキャレット repositions the caret.
Namespace imNumber6
Public Class ImNumber
    Inherits C1.Win.C1Input.C1NumericEdit

    ''' <summary>
    ''' ToolTip1 must exist before ToolTipText is used, because both of its accessors call it
    ''' directly. Setting the validation type to ValuesAndIntervals here is what lets
    ''' SetMaxValueMinValue get past its first check later.
    ''' </summary>
    Public Sub New()
        ToolTip1 = New System.Windows.Forms.ToolTip
        MyBase.ImeMode = System.Windows.Forms.ImeMode.Off
        MyBase.InitialSelection = C1.Win.C1Input.InitialSelectionEnum.CaretAtEnd
        MyBase.AutoSize = False
        MyBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        MyBase.PostValidation.Validation = C1.Win.C1Input.PostValidationTypeEnum.ValuesAndIntervals
    End Sub

    ''' <summary>
    ''' Plain casts in both directions, so each imAlignHConst value maps to the HorizontalAlignment
    ''' with the same number, and no range check is made.
    ''' </summary>
    Public Property AlignHorizontal() As Migration.Controls.imText6.imAlignHConst
        Get
            Return CType(MyBase.TextAlign, Migration.Controls.imText6.imAlignHConst)
        End Get
        Set(ByVal Value As Migration.Controls.imText6.imAlignHConst)
            MyBase.TextAlign = CType(Value, System.Windows.Forms.HorizontalAlignment)
        End Set
    End Property

    ''' <summary>
    ''' The getter treats any base value other than the three listed as Top. The setter ignores enum
    ''' values other than the three listed and leaves the alignment unchanged.
    ''' </summary>
    Public Property AlignVertical() As imAlignVConst
        Get
            Select Case MyBase.VerticalAlign
                Case C1.Win.C1Input.VerticalAlignEnum.Bottom
                    Return imAlignVConst.imAlignVBottom
                Case C1.Win.C1Input.VerticalAlignEnum.Middle
                    Return imAlignVConst.imAlignVCenter
                Case C1.Win.C1Input.VerticalAlignEnum.Top
                    Return imAlignVConst.imAlignVTop
                Case Else
                    Return imAlignVConst.imAlignVTop
            End Select
        End Get
        Set(ByVal Value As imAlignVConst)
            Select Case Value
                Case imAlignVConst.imAlignVBottom
                    MyBase.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Bottom
                Case imAlignVConst.imAlignVCenter
                    MyBase.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
                Case imAlignVConst.imAlignVTop
                    MyBase.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Top
            End Select
        End Set
    End Property

    Public Property ClipMode() As imClipModeConst

    Public Property EditMode() As imEditModeConst

    Public Property ErrorBeep() As Boolean

    ''' <summary>
    ''' Takes a VB6 OLE colour integer. FromOle also maps system-colour values to their Color, and
    ''' ToOle converts the current ForeColor back to an integer.
    ''' </summary>
    Public Property VB6_ForeColor() As Integer
        Set(ByVal Value As Integer)
            Dim col = System.Drawing.ColorTranslator.FromOle(Value)
            MyBase.ForeColor = col
        End Set
        Get
            Dim col = MyBase.ForeColor
            Return System.Drawing.ColorTranslator.ToOle(col)
        End Get
    End Property

    ''' <summary>
    ''' The tooltip is disposed only on explicit disposal. The base disposal runs afterwards in
    ''' every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Me.ToolTip1 IsNot Nothing Then
            Me.ToolTip1.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The text is stored in ToolTip1 against this control, so the getter returns whatever was last
    ''' set for Me.
    ''' </summary>
    Public Property ToolTipText() As String
        Set(ByVal Value As String)
            ToolTip1.SetToolTip(Me, Value)
        End Set
        Get
            Return ToolTip1.GetToolTip(Me)
        End Get
    End Property

    ''' <summary>
    ''' Reading Handle creates the window handle if it does not exist yet.
    ''' </summary>
    Public ReadOnly Property hWnd() As Integer
        Get
            Return Me.Handle.ToInt32()
        End Get
    End Property

    Public Property MarginBottom() As Short
    Public Property MarginLeft() As Short
    Public Property MarginRight() As Short
    Public Property MarginTop() As Short

    Public Property MouseIcon() As System.Drawing.Image
        Get
            Return _MouseIcon
        End Get
        Set(ByVal Value As System.Drawing.Image)
            _MouseIcon = Value
        End Set
    End Property
    Private _MouseIcon As System.Drawing.Image

    Public Property MousePointer() As imMousePointerConst

    Public Property MoveOnLRKey() As imMoveOnLRKeyConst

    Public Property OLEDragMode() As imOLEDragModeConst

    Public Property OLEDropMode() As imOLEDropModeConst

    Private _readonly_migname As Boolean
    ''' <summary>
    ''' Maps read-only onto the inverse of Enabled, so setting True disables the whole control,
    ''' focus included, not just editing.
    ''' </summary>
    Public Property ReadOnly_Migname() As Boolean
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Not Value
        End Set
        Get
            Return Not MyBase.Enabled
        End Get
    End Property

    ''' <summary>
    ''' Uses the same OLE conversion as VB6_ForeColor, and the getter reads the live BackColor.
    ''' </summary>
    Public Property VB6_BackColor As Integer
        Get
            Dim col = MyBase.BackColor
            Return System.Drawing.ColorTranslator.ToOle(col)
        End Get
        Set(ByVal value As Integer)
            Dim col = System.Drawing.ColorTranslator.FromOle(value)
            MyBase.BackColor = col
            _VB6_BackColor = value
        End Set
    End Property
    Dim _VB6_BackColor As Integer = &H80000005

    Public Property ShowContextMenu() As Boolean

    Public Property Appearance As imAppearanceConst

    Public Property BtnPositioning As imBtnPositioningConst

    Public Property Caption() As Caption
        Get
            Return New Caption
        End Get
        Set(value As Caption)
            _Caption = value
        End Set
    End Property
    Private _Caption As New Caption()

    Public Property ClearAction As imClearActionConst

    Public ReadOnly Property decimal_migname As Double
        Get
            Return _ClearAction
        End Get
    End Property

    Public Property DecimalPoint As String

    ''' <summary>
    ''' Assignments are ignored at design time. At run time both the display and edit formats switch
    ''' to custom, and the edit pattern is derived by EditFormatString.
    ''' </summary>
    Public Property DisplayFormat As String
        Get
            Return MyBase.DisplayFormat.CustomFormat
        End Get
        Set(value As String)
            If MyBase.DesignMode Then Return
            MyBase.DisplayFormat.CustomFormat = value
            MyBase.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
            MyBase.EditFormat.CustomFormat = EditFormatString(value)
            MyBase.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        End Set
    End Property

    ''' <summary>
    ''' The DropDown is created on first read and linked to this control through SetParentImnumber.
    ''' An instance assigned through the setter is stored as given, without that call.
    ''' </summary>
    Public Property DropDown As DropDown
        Get
            If _DropDown Is Nothing Then
                _DropDown = New DropDown()
                _DropDown.SetParentImnumber(Me)
            End If
            Return _DropDown
        End Get
        Set(value As DropDown)
            _DropDown = value
        End Set
    End Property
    Private _DropDown As DropDown

    ''' <summary>
    ''' Writes the same display and edit settings as DisplayFormat, so whichever of the two was
    ''' assigned last takes effect.
    ''' </summary>
    Public Property Format As String
        Get
            Return MyBase.DisplayFormat.CustomFormat
        End Get
        Set(value As String)
            If MyBase.DesignMode Then Return
            If value.Contains("#") Then

            End If
            MyBase.DisplayFormat.CustomFormat = value
            MyBase.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
            MyBase.EditFormat.CustomFormat = EditFormatString(value)
            MyBase.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        End Set
    End Property

    ''' <summary>
    ''' Splits the pattern into its semicolon sections. In each section whose period lies past index
    ''' 0, every 0 after the period becomes #, while digits before it stay as they are. Sections are
    ''' rejoined with semicolons in their original order. Example: #,##0.00;-#,##0.00 gives
    ''' #,##0.##;-#,##0.##. A section with no period, or one starting with a period, is kept
    ''' unchanged.
    ''' </summary>
    Private Function EditFormatString(value As String) As String


        Dim buf As String = ""

        Dim commaBunkatsu() As String
        commaBunkatsu = value.Split(New String() {";"}, StringSplitOptions.None)
        Dim file2 As String = ""
        For i As Integer = 0 To commaBunkatsu.Length - 1
            Dim ti As Integer = commaBunkatsu(i).IndexOf(".")
            If ti > 0 Then
                Dim mae As String = commaBunkatsu(i).Substring(0, ti)
                Dim num As String = commaBunkatsu(i).Substring(ti).Replace("0", "#")
                file2 = mae + num
            Else
                file2 = commaBunkatsu(i)
            End If
            If i = 0 Then
                buf = file2
            Else
                buf = buf & ";" & file2
            End If
        Next
        Return buf
    End Function

    Public Property HighlightText As Boolean

    Public Property Key As Key
        Get
            Return _Key
        End Get
        Set(value As Key)
            _Key = value
        End Set
    End Property
    Private _Key As Key

    ''' <summary>
    ''' The value is stored and pushed into the post-validation interval on every assignment. The
    ''' field defaults reach the interval only once one of the two setters runs.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Decimal), "99999")>
    Public Property MaxValue As Decimal
        Set(value As Decimal)
            _MaxValue = value
            SetMaxValueMinValue()

        End Set
        Get
            Return _MaxValue
        End Get
    End Property
    Private _MaxValue As Decimal = 99999

    ''' <summary>
    ''' これはnumberのもの（元クラスにない)。
    ''' PostValidationのMaxValueとMinValueに同じ設定を行う
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Decimal), "-99999")>
    Public Property MinValue As Decimal
        Set(value As Decimal)
            _MinValue = value
            SetMaxValueMinValue()
        End Set
        Get
            Return _MinValue
        End Get
    End Property
    Private _MinValue As Decimal = -99999

    ''' <summary>
    ''' Keeps at most one validation interval in step with MinValue and MaxValue. With no intervals,
    ''' it adds an inclusive one from MinValue to MaxValue. With exactly one, it overwrites both
    ''' bounds, and with more than one it changes nothing. Example: setting MaxValue to 500 on a new
    ''' control adds the interval -99999 to 500, and then setting MinValue to 0 turns that same
    ''' interval into 0 to 500. Design mode, or a validation type other than ValuesAndIntervals,
    ''' skips all of this, and any exception is written to Trace rather than thrown.
    ''' </summary>
    Private Sub SetMaxValueMinValue() '20221222
        Try
            If MyBase.DesignMode Then Return
            If MyBase.PostValidation.Validation <> C1.Win.C1Input.PostValidationTypeEnum.ValuesAndIntervals Then
                Return
            End If
            If MyBase.PostValidation Is Nothing OrElse MyBase.PostValidation.Intervals Is Nothing Then
                Return
            End If

            Dim i As C1.Win.C1Input.ValueInterval
            Select Case MyBase.PostValidation.Intervals.Count
                Case 0
                    i = New C1.Win.C1Input.ValueInterval(_MinValue, _MaxValue, True, True)
                    MyBase.PostValidation.Intervals.Add(i)

                Case 1
                    i = MyBase.PostValidation.Intervals(0)
                    i.MaxValue = _MaxValue
                    i.MinValue = _MinValue
                Case Else
                    Return
            End Select

        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both reasons checked here get the same handling: the default message is hidden and the error
    ''' action is set to value 2. Any other reason is left as it came, and the base handler runs in
    ''' every case.
    ''' </summary>
    Protected Overrides Sub OnValidationError(ByVal e As C1.Win.C1Input.ValidationErrorEventArgs)
        If e.Reason = CType(4, C1.Win.C1Input.ErrorReasonEnum) Then
            '範囲未達、超過で発生するエラーは
            'デフォルトのエラーメッセージ表示は行わない
            'デフォルトのエラーアクションも実行しない
            e.ErrorInfo.ShowErrorMessage = False
            e.ErrorInfo.ErrorAction = CType(2, C1.Win.C1Input.ErrorActionEnum)
        ElseIf e.Reason = CType(2, C1.Win.C1Input.ErrorReasonEnum) Then
            'デフォルトのエラーメッセージ表示は行わない
            'デフォルトのエラーアクションも実行しない
            e.ErrorInfo.ShowErrorMessage = False
            e.ErrorInfo.ErrorAction = CType(2, C1.Win.C1Input.ErrorActionEnum)
        End If
        MyBase.OnValidationError(e)
    End Sub

    ''' <summary>
    ''' これはnumberのもの（元クラスにない)。
    ''' プロパティだがnegativeはないため移植
    ''' </summary>
    Public Property NegativeColor As System.Drawing.Color
        Get
            Return MyBase.NegativeForeColor
        End Get
        Set(value As System.Drawing.Color)
            MyBase.NegativeForeColor = value
        End Set
    End Property

    Public Property Separator As String

    Protected _ValueFirstSet As Boolean = False
    Protected _DesignedVisible As Boolean = True
    ''' <summary>
    ''' The getter parses the displayed Text as a Decimal and returns 0 when the text does not
    ''' parse, empty text included.
    ''' </summary>
    Public Property Value() As Object
        Get
            Dim txt As Object = MyBase.Text
            Dim decValue As Decimal
            If Not IsDBNull(txt) AndAlso Decimal.TryParse(txt, decValue) Then
                Return decValue
            End If
            Return 0
        End Get
        Set(ByVal vntValue As Object)
            ' The setter picks a branch by input. DBNull is ignored. Anything Decimal.TryParse
            ' accepts is stored as a Decimal. Input equal to DBNull.Value.ToString stores 0, and
            ' anything else goes to the base control as given. In each branch the target is Text
            ' when TextDetached is set and the base Value otherwise. Changed is decided by
            ' comparing string forms before the write.
            Try
                If IsDBNull(vntValue) Then
                    Return
                End If

                Dim changed As Boolean = False
                Dim value As Decimal
                If Decimal.TryParse(vntValue, value) Then

                    If MyBase.TextDetached Then
                        If String.IsNullOrEmpty(MyBase.Text) OrElse MyBase.Text <> value.ToString Then
                            changed = True
                        End If
                        MyBase.Text = value
                    Else
                        If MyBase.Value Is Nothing OrElse MyBase.Value.ToString <> value.ToString Then
                            changed = True
                        End If
                        MyBase.Value = value
                    End If

                    ' While no form is active, storing 0 never counts as a change.
                    If Form.ActiveForm Is Nothing AndAlso value = 0 Then '20230414追加
                        changed = False
                    End If

                ElseIf vntValue = System.DBNull.Value.ToString Then

                    If MyBase.TextDetached Then
                        If String.IsNullOrEmpty(MyBase.Text) OrElse MyBase.Text <> "0" Then
                            changed = True
                        End If
                        MyBase.Text = 0
                    Else
                        If MyBase.Value Is Nothing OrElse MyBase.Value.ToString <> "0" Then
                            changed = True
                        End If
                        MyBase.Value = 0
                    End If
                    If Form.ActiveForm Is Nothing Then '0を入れる場合はchange rise
                        changed = False
                    End If
                Else
                    If MyBase.TextDetached Then
                        If Not vntValue Is Nothing AndAlso MyBase.Text <> vntValue.ToString Then
                            changed = True
                        End If

                        MyBase.Text = vntValue
                    Else
                        If MyBase.Value Is Nothing OrElse MyBase.Value.ToString <> vntValue.ToString Then
                            changed = True
                        End If

                        MyBase.Value = vntValue
                    End If
                    If Form.ActiveForm Is Nothing AndAlso Not vntValue Is Nothing AndAlso vntValue.ToString = "0" Then
                        changed = False
                    End If
                End If

                ' _ValueFirstSet stays False until the first assignment completes, so the first
                ' Value written never raises Change, even when it differs from the old value.
                If Not MyBase.DesignMode Then
                    If changed AndAlso _ValueFirstSet Then
                        'ただし、フォームロード時の値は変更値にふくまない
                        RaiseEvent Change(Me, New System.EventArgs)
                    End If
                End If

                _ValueFirstSet = True
            Catch ex As Exception
                Throw
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The requested state is recorded in _DesignedVisible because the base getter reports False
    ''' whenever a parent is hidden. IsVisible returns that recorded request instead.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Boolean), "True")>
    Public Overloads Property Visible As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(value As Boolean)
            _DesignedVisible = value
            MyBase.Visible = value
        End Set
    End Property

    Public Function IsVisible() As Boolean
        Return _DesignedVisible
    End Function

    Public Property OcxState As System.Windows.Forms.AxHost.State
    Public Sub Drop()

    End Sub

#Region "Events"

    Public Event Change As EventHandler
    Public Event CloseUp As INumEvents_CloseUpEventHandler
    Public Event DropOpen As INumEvents_DropOpenEventHandler
    Public Event InvalidRange As INumEvents_InvalidRangeEventHandler
    Public Event KeyDownEvent As INumEvents_KeyDownEventHandler
    Public Event MouseUpEvent As INumEvents_MouseUpEventHandler
#End Region


    ''' <summary>
    ''' When the ControlManager check finds DropOpen, the call goes through 汎用メソッド呼び出し with this
    ''' control and a new event object. Otherwise the DropOpen event is raised. In either case the
    ''' caret is repositioned afterwards.
    ''' </summary>
    Private Sub ImNumber_ModalButtonClick(sender As Object, e As EventArgs) Handles Me.ModalButtonClick
        Dim c As New ControlManager
        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "DropOpen") Then
            c.汎用メソッド呼び出し(Me, "DropOpen", New Object() {Me, New INumEvents_DropOpenEvent})
        Else
            RaiseEvent DropOpen(Me, New INumEvents_DropOpenEvent)
        End If
        moveキャレット()
    End Sub
    Private Sub ImNumber_DropDownOpened(sender As Object, e As EventArgs) Handles Me.DropDownOpened
        Dim c As New ControlManager
        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "DropOpen") Then
            c.汎用メソッド呼び出し(Me, "DropOpen", New Object() {Me, New INumEvents_DropOpenEvent})
        Else
            RaiseEvent DropOpen(Me, New INumEvents_DropOpenEvent)
        End If
        moveキャレット()
    End Sub
    ''' <summary>
    ''' CloseUp goes only through the ControlManager path, and this handler raises no CloseUp event.
    ''' </summary>
    Private Sub ImNumber_DropDownClosed(sender As Object, e As C1.Win.C1Input.DropDownClosedEventArgs) Handles Me.DropDownClosed
        Dim c As New ControlManager
        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "CloseUp") Then
            c.汎用メソッド呼び出し(Me, "CloseUp", New Object() {Me, New INumEvents_CloseUpEvent})
        End If
    End Sub
    ''' <summary>
    ''' Change fires here only while the control has focus. Unfocused updates rely on the Value
    ''' setter's own Change logic.
    ''' </summary>
    Private Sub ImNumber_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        '20221220 ChangeはfocusありでのTextChanged(否定もあるためvalueのsetでも行われる)
        If Me.Focused Then
            RaiseEvent Change(Me, New EventArgs)
        End If
    End Sub

  ''' <summary>
  ''' Ctrl+C, Ctrl+V, Ctrl+X and Ctrl+Z are matched exactly. Each runs the base clipboard or undo
  ''' action and returns True, which ends key processing there. A combination with extra modifiers,
  ''' such as Ctrl+Shift+C, falls through to the base.
  ''' </summary>
  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
    '20230524 refine
    Dim b As Boolean
    Select Case keyData
      Case Keys.Control Or Keys.C
        MyBase.Copy()
        b = True
      Case Keys.Control Or Keys.V
        MyBase.Paste()
        b = True
      Case Keys.Control Or Keys.X
        MyBase.Cut()
        b = True
      Case Keys.Control Or Keys.Z
        MyBase.Undo()
        b = True
      Case Else
        b = MyBase.ProcessCmdKey(msg, keyData)
    End Select
    Return b
  End Function


    ''' <summary>
    ''' 全選択or小数点手前
    ''' </summary>
  Public Sub moveキャレット()
    'setTimeoutのTS版

    Me.BeginInvoke(New Action(Sub()
                                ' Runs through BeginInvoke, so it needs a created handle and takes
                                ' effect after the current message finishes. If the text does not
                                ' parse as a Double, the selection is left alone, and a zero value
                                ' selects everything. Otherwise the caret goes just before the
                                ' first literal period, or to the end when there is none or it
                                ' comes first. Example: 123.45 puts the caret at index 3.
                                Dim a As String = Me.Text.ToString
                                Dim b As Double
                                If Double.TryParse(Me.Text, b) = False Then
                                  Return
                                End If
                                If b = 0 Then
                                  Me.SelectAll()
                                  Return
                                End If
                                Dim ti As Integer = a.IndexOf(".")
                                If ti > 0 Then

                                  '小数点前
                                  Me.SelectionStart = ti '今指定している キャレットの 位置にキャレットを表示する
                                Else
                                  Me.SelectionStart = Me.Text.Length
                                End If

                                Me.SelectionLength = 0  'テキストが選択される文字の数
                              End Sub))
  End Sub

    Private Sub ImNumber_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        'Message_KeyDownCustom を フォーカスロスト時に整理するためのコード
        '現状では、SetParentActiveControl()で処理するため未実施
        '201126未実施
    End Sub

    Private Sub ImNumber_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

    End Sub

End Class

#Region "Enumerations"

''' <summary>
''' These classes only hold public fields that are passed to handlers as event arguments.
''' </summary>
Public Class INumEvents_CloseUpEvent
    Public cancel As Boolean
    Public value As Double
    Public escape As Boolean
End Class

Public Class INumEvents_DropOpenEvent
    Public noDefault As Boolean
End Class

Public Class INumEvents_InvalidRangeEvent
    Public restore As Boolean
End Class

Public Class INumEvents_KeyDownEvent
    Public keyCode As Short
    Public shift As Short
End Class

Public Class INumEvents_MouseUpEvent
    Public button As Short
    Public shift As Short
    Public x As Integer
    Public y As Integer
End Class

#End Region

End Namespace
