' Extends the WinForms ComboBox with the VB6 list API: an Integer ItemData list kept in step with
' Items, plus NewIndex, List, ListCount, ListIndex and a Style enum mapped onto DropDownStyle.
' After each WM_PAINT the control draws its own border from the BorderColor, BorderStyle and
' BorderWidth fields. Ctrl+C, Ctrl+V and Ctrl+X are handled in ProcessCmdKey. Click, LostFocus and
' Change are passed to handlers on the parent container through ControlManager. Change goes
' through the TypeAssistant, which is fed from TextChanged in DropDown style and from
' SelectedIndexChanged in DropDownList style, and reports back through its Idled event.
Imports System.Windows.Forms
Imports FenleTra.Common

Public Class VB6ExComboBox
    Inherits System.Windows.Forms.ComboBox
    'デフォルトプロパティ、ItemDataをエミュレートするデータ記憶領域
    Protected _lstItemData As List(Of Integer)

    'デザイン時プロパティ設定値をランタイム時に取得できるようにしておく
    Private _VB6_BackColor As Integer

    '最後に追加したリストアイテムのインデックス
    Protected _NewIndex As Integer = -1

    'イベント
    Public Event Combo_Change(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event TextChange(ByVal sender As Object, ByVal e As System.EventArgs)

    Private ToolTip1 As New System.Windows.Forms.ToolTip()
    Private Const WM_PAINT = &HF
    Private _BorderColor As System.Drawing.Color = SystemColors.ControlDarkDark
    Private _BorderStyle As ButtonBorderStyle = Windows.Forms.ButtonBorderStyle.Solid
    Private _BorderWidth As Integer = 1

    ''' <summary>
    ''' Its Idled event is wired to assistant_Idled in the constructor and drives the forwarded
    ''' Change.
    ''' </summary>
    Private assistant As New TypeAssistant(60)

    Public Sub New()
        MyBase.New()

        Me.Style = VB6ExComboBox.VbComboBoxStyle.DropDown

        Me.FlatStyle = Windows.Forms.FlatStyle.Flat
        AddHandler assistant.Idled, AddressOf assistant_Idled

    End Sub

    Public Property FontName() As String
        Get
            Return Me.Font.Name
        End Get
        Set(ByVal value As String)
            ' Only the font family changes; the current size and style are carried over to the new
            ' Font.
            Me.Font = New System.Drawing.Font(value, Me.Font.Size, Me.Font.Style)
        End Set
    End Property
    'デフォルトプロパティを持っている場合は、Index番号で設定、取得する
    Default Public Property [ItemData](ByVal index As Integer) As Integer
        Get
            ' Before any item or ItemData has been set, every index reads as 0 instead of
            ' throwing.
            If _lstItemData Is Nothing Then
                Return 0
            Else
                If index < 0 Then
                    Throw New ArgumentException("indexに負の整数が指定されています。indexは0以上の整数でなければななりません。")
                End If
                If _lstItemData.Count <= index Then
                    Throw New ArgumentException("範囲外のindexが指定されています。")
                End If
                Return _lstItemData(index)
            End If
        End Get
        Set(ByVal value As Integer)
            If _lstItemData Is Nothing Then
                _lstItemData = New List(Of Integer)
            End If
            '【知識】リストが0の時にaaa[0]という記述を行ったとき、通常はエラー
            ' ( With文で AddItem の後、aaa[0]にセットする文が多数出てくる)
            ' 強制的に行を追加して、その行のデータをセットしておく
            If _lstItemData.Count <= index Then
                For ii As Integer = 0 To index - _lstItemData.Count
                    _lstItemData.Add(0)
                Next
            End If
            If index < 0 Then
                Throw New ArgumentException("indexに負の整数が指定されています。indexは0以上の整数でなければななりません。")
            End If
            If _lstItemData.Count < index Then
                Throw New ArgumentException("範囲外のindexが指定されています。")
            End If
            _lstItemData(index) = value
        End Set
    End Property

    '要素を追加するメソッド
    Public Overloads Sub AddItem(ByVal item As String)
        ' Items.Add returns where the item landed, which under Sorted is its sorted position
        ' rather than the end.
        Dim addedIndex As Integer = Me.Items.Add(item)
        If _lstItemData Is Nothing Then
            _lstItemData = New List(Of Integer)
            _lstItemData.Clear()
        End If
        ' Each new item gets ItemData 0 at its own position, which keeps the two lists
        ' index-aligned also when the list is sorted.
        If Me.Sorted AndAlso addedIndex <= _lstItemData.Count Then _lstItemData.Insert(addedIndex, 0) Else _lstItemData.Add(0)
        _NewIndex = addedIndex
    End Sub

    '要素を指定位置に追加するメソッド
    Public Overloads Sub AddItem(ByVal item As String, ByVal index As Integer)
        Try
            ' Items.Insert runs first, so a bad index throws before ItemData changes and the two
            ' lists stay the same length.
            Me.Items.Insert(index, item)
            If _lstItemData Is Nothing Then
                _lstItemData = New List(Of Integer)
                _lstItemData.Clear()
            End If
            _lstItemData.Insert(index, 0)
            _NewIndex = index
        Catch ex As Exception
            Throw '上位でメッセージ表示
        End Try
    End Sub

    '指定位置に追加された項目を取得するメソッド
    Public Sub RemoveItem(ByVal index As Integer)
        If index < 0 Then
            Throw New ArgumentException("indexに負の整数が指定されています。")
        End If
        ' The range is checked against Items, and the same index is then removed from ItemData to
        ' keep both lists aligned.
        If index > Me.Items.Count - 1 Then
            Throw New ArgumentException("範囲外のindexが指定されています。")
        End If
        Me.Items.RemoveAt(index)
        If Not _lstItemData Is Nothing Then
            _lstItemData.RemoveAt(index)
        End If
    End Sub

    Public Property VB6_BackColor() As Integer
        Get
            Return System.Drawing.ColorTranslator.ToOle(Me.BackColor)
        End Get
        Set(ByVal Value As Integer)
            ' Zero and negative values leave BackColor as it is but are still stored. The getter
            ' converts the current BackColor, so it does not return the stored raw value.
            If Value > 0 Then
                Dim NewColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(Value)
                Me.BackColor = NewColor
            End If
            _VB6_BackColor = Value
        End Set
    End Property

    Public ReadOnly Property NewIndex() As Integer
        Get
            Return _NewIndex
        End Get
    End Property

    Public Property List(ByVal index As Integer) As String
        Get
            ' Out-of-range reads give String.Empty rather than an exception.
            If index < 0 Then
                Return String.Empty
            Else
                If index > Me.Items.Count - 1 Then
                    Return String.Empty
                End If
                Return CType(Me.Items(index), String)
            End If
        End Get
        Set(ByVal value As String)
            ' An index past the end is ignored; a negative index reaches Items and is rejected
            ' there.
            If index <= Me.Items.Count - 1 Then
                Me.Items(index) = CObj(value)
            End If
        End Set
    End Property

    Public ReadOnly Property ListCount() As Integer
        Get
            If Me.Items Is Nothing Then Return 0
            Return Me.Items.Count
        End Get
    End Property

    Public Property ListIndex() As Integer
        Get
            Return Me.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' Combo_Change fires before SelectedIndex is updated, and only when the value differs,
            ' so handlers still see the old index.
            If Me.SelectedIndex <> value Then RaiseEvent Combo_Change(Me, New System.EventArgs)
            Me.SelectedIndex = value
        End Set
    End Property

    Public Enum VbComboBoxStyle
        DropDown = 0
        Simple = 1
        DropDownList = 2
    End Enum

    Public Property Style() As VbComboBoxStyle
        Get
            Select Case Me.DropDownStyle
                Case System.Windows.Forms.ComboBoxStyle.DropDown
                    Return VbComboBoxStyle.DropDown
                Case System.Windows.Forms.ComboBoxStyle.DropDownList
                    Return VbComboBoxStyle.DropDownList
                Case System.Windows.Forms.ComboBoxStyle.Simple
                    Return VbComboBoxStyle.Simple
                Case Else
                    Return VbComboBoxStyle.DropDown
            End Select
        End Get
        Set(ByVal value As VbComboBoxStyle)
            Select Case value
                Case VbComboBoxStyle.DropDown : Me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
                Case VbComboBoxStyle.DropDownList : Me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                Case VbComboBoxStyle.Simple : Me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
            End Select
        End Set
    End Property

    'Clear
    Public Sub Clear()
        ' Both lists are emptied so ItemData stays aligned with Items; NewIndex keeps its last
        ' value.
        If Not _lstItemData Is Nothing Then _lstItemData.Clear()
        If Not Me.Items Is Nothing Then Me.Items.Clear()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Me.ToolTip1 IsNot Nothing Then
            Me.ToolTip1.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Property ToolTipText() As String
        Get
            Return ToolTip1.GetToolTip(Me)
        End Get
        Set(ByVal value As String)
            ToolTip1.SetToolTip(Me, value)
        End Set
    End Property

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The base class paints first, so the border drawn next ends up on top of the native
        ' drawing.
        MyBase.WndProc(m)
        Select Case m.Msg
            Case WM_PAINT
                DrawRectangle()
        End Select
    End Sub

    Private Sub DrawRectangle()
        Try
            Using g As System.Drawing.Graphics = Me.CreateGraphics()
                ' All four sides use the same color, width and style.
                ControlPaint.DrawBorder(g, Me.ClientRectangle, _BorderColor, _BorderWidth, _BorderStyle, _
                   _BorderColor, _BorderWidth, _BorderStyle, _BorderColor, _BorderWidth, _
                   _BorderStyle, _BorderColor, _BorderWidth, _BorderStyle)
            End Using
        Catch
            'この処理を行うと[デザイナでエラーが発生しました]が表示されるため、エラーを回避
        End Try
    End Sub

    Public Property BorderColor() As System.Drawing.Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' None of the border setters invalidate the control; a new value shows at the next
            ' WM_PAINT.
            _BorderColor = value
        End Set
    End Property

    Public Property BorderStyle() As System.Windows.Forms.ButtonBorderStyle
        Get
            Return _BorderStyle
        End Get
        Set(ByVal value As System.Windows.Forms.ButtonBorderStyle)
            _BorderStyle = value
        End Set
    End Property

    Public Property BorderWidth() As Integer
        Get
            Return _BorderWidth
        End Get
        Set(ByVal value As Integer)
            ' Widths are clamped to 0..3, and negatives become 1: -5 gives 1, 7 gives 3, and 0
            ' stays 0.
            If value < 0 Then
                value = 1
            End If
            If value > 3 Then
                value = 3
            End If
            _BorderWidth = value
        End Set
    End Property


    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If (keyData = (Keys.Control Or Keys.C)) Then
            'キー入力もコントロールならば
            If Me.Text <> "" Then Clipboard.SetText(Me.Text)
            If Me.SelectionLength > 0 Then Clipboard.SetText(Me.Text.Substring(Me.SelectionStart, Me.SelectionLength))
            Return True
        ElseIf (keyData = (Keys.Control Or Keys.V)) Then
            Dim selStart As Integer = Me.SelectionStart
            ' The selection is replaced by the clipboard text and the caret moves past it. For
            ' example, Text "abcd" with "bc" selected and "XY" on the clipboard becomes "aXYd"
            ' with SelectionStart 3.
            If Me.SelectionLength <> 0 Then Me.Text = Me.Text.Remove(Me.SelectionStart, Me.SelectionLength)
            Me.Text = Me.Text.Insert(selStart, Clipboard.GetText())
            Me.SelectionStart = selStart + Clipboard.GetText.Length
            Return True
        ElseIf (keyData = (Keys.Control Or Keys.X)) Then
            ' Ctrl+X is consumed with no action, so nothing is cut or copied.
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub VB6ExComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Dim ctlMgr As New ControlManager
        Dim ctlForm As Control = ControlManager.getParentContainerControl(Me)
        ' LostFocus is forwarded only when ControlManager.クラス内メソッドの存在 reports a LostFocus handler
        ' for this control on the parent container.
        If (ctlMgr.クラス内メソッドの存在(ctlForm, Me, "LostFocus")) Then
            Dim args As New System.EventArgs
            ctlMgr.汎用メソッド呼び出し(Me, "LostFocus", Me, args)
        End If
    End Sub

    Private Sub assistant_Idled(sender As Object, e As EventArgs)
        ' A hidden control skips the forwarded Change entirely.
        If Me.Visible Then
            ' タイマースレッドでUIイベントを発生させないようInvoke化
            Try
                ' Invoke runs the delegate on the UI thread and waits for it to finish. Exceptions
                ' from the handler are swallowed inside the delegate, and a failed Invoke, such as
                ' one on a control without a handle, is swallowed outside.
                Me.Invoke(New MethodInvoker(
                    Sub()
                        Try
                            Dim ctlMgr As New ControlManager
                            Dim ctlForm As Control = ControlManager.getParentContainerControl(Me)
                            If (ctlMgr.クラス内メソッドの存在(ctlForm, Me, "Change")) Then
                                Dim args As New System.EventArgs
                                ctlMgr.汎用メソッド呼び出し(Me, "Change", Me, args)
                            End If
                        Catch ex As Exception
                        End Try
                    End Sub))
            Catch ex As Exception
                'Invokeメソッドのデッドロックを防止
            End Try
        End If
    End Sub

    'Change イベントが正常に発生しないので、TextChanged で代用。KeyUp だと検索で持ってこれない。
    Private Sub VB6ExComboBox_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged

        ' Typing reaches the assistant only in DropDown style; Simple style feeds it from neither
        ' this handler nor the SelectedIndexChanged one.
        Select Case Me.DropDownStyle
            Case System.Windows.Forms.ComboBoxStyle.DropDown
                assistant.TextChanged()
            Case System.Windows.Forms.ComboBoxStyle.DropDownList

        End Select
    End Sub

    'SelectedIndexChanged イベントを取得したいのです・・・
    Private Sub VB6ExComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Me.SelectedIndexChanged
        Select Case Me.DropDownStyle
            Case System.Windows.Forms.ComboBoxStyle.DropDown

            Case System.Windows.Forms.ComboBoxStyle.DropDownList
                assistant.TextChanged()
        End Select
    End Sub

    'IMEモードにより、DropDownされた時にWidthを可変に設定
    Private Sub VB6ExComboBox_DropDown(sender As Object, e As EventArgs) Handles Me.DropDown
        Dim maxWidth As Integer = 0
        ' Strings are measured as they are, skKeyValuePair items by their Value, and anything else
        ' as an empty string.
        For Each obj In Me.Items
            Dim tarStr As String = ""
            If TypeOf obj Is String Then
                tarStr = CStr(obj)
            ElseIf TypeOf obj Is SkCollections.skKeyValuePair Then
                tarStr = obj.Value
            End If
            maxWidth = Math.Max(maxWidth, TextRenderer.MeasureText(tarStr, Me.Font).Width)
        Next

        ' 20 pixels are added to the widest text, and the width only ever grows: a widest item of
        ' 180 gives 200, while a DropDownWidth of 250 is left alone.
        maxWidth = maxWidth + 20
        If Me.DropDownWidth < maxWidth Then
            Me.DropDownWidth = maxWidth
        End If
        ' MaxDropDownItems is set back to 25 on every drop-down.
        Me.MaxDropDownItems = 25
    End Sub

End Class
