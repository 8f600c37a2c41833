' Lets the user edit a set of property values held in PropertyArray through check boxes, combo
' boxes and numeric boxes, and records whether anything was changed. Each control handler writes
' the chosen value into the matching PropertyArray entry and sets intChange to -1. This only
' happens while a control of that kind has focus, so changes made while focus is elsewhere are not
' counted. The command buttons either close the form or open a follow-up dialog chosen by intKind
' and lngFie; a dialog that returns intCancel 0 marks this form's data as changed. Closing goes
' through R000B.R000Fun, which can block it, and the window position is restored on load and saved
' after close.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Friend Class R000F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets this to -1 and only the OK button sets it to 0. A caller reads 0 as confirmed, the
    ''' same way this form reads the intCancel of its own child dialogs.
    ''' </summary>
    Public intCancel As Short 'キャンセルフラグ -1=OK, 0=キャンセル
    ''' <summary>
    ''' Load resets this to 0. Any counted edit or accepted child dialog sets it to -1, and nothing
    ''' in this form sets it back.
    ''' </summary>
    Public intChange As Short 'データ変更有りフラグ 0=無し, -1=有り
    Public frm As Object
    Public bytKub As Byte
    Public lngTbl As Integer
    Public lngRec As Integer
    ''' <summary>
    ''' Only matters when intKind is 102: a value of -2 opens R107F instead of R102F.
    ''' </summary>
    Public lngFie As Integer
    ''' <summary>
    ''' Chooses which dialog button 2 opens. The values -1, 0, 3 and 10 to 19 open nothing.
    ''' </summary>
    Public intKind As Short
    Public strCon As String

    'NumericUpDown一時接続用
    Private NumUD As NumericUpDown
    ''' <summary>
    ''' Set by ValueChanged and cleared by KeyUp and MouseUp. A double-click is ignored if the value
    ''' changed since the last key or mouse release, for example when the clicks landed on the spin
    ''' arrows.
    ''' </summary>
    Private blnNumUD As Boolean

    'Property配列（オブジェクト毎に宣言）
    Public PropertyArray() As Property_Parameter

    '配列サイズ変更
    Public Sub PropertyArray_ReDim(ByVal intInd As Short)
        ' Preserve keeps the existing entries. The argument is the upper bound, so
        ' PropertyArray_ReDim(6) gives the 7 slots 0 to 6, which covers index 6 used below.
        ReDim Preserve PropertyArray(intInd)
    End Sub

    ''' <summary>
    ''' Returns the number of elements, which is the last ReDim bound plus one.
    ''' </summary>
    Public Function PropertyArray_Count() As Integer
        'PropertyArray.Countの代わり
        PropertyArray_Count = PropertyArray.Count()
    End Function

    'CheckBox
    '------------------------------------------------------------------------------
    Private Sub Check_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
        '##################################################
        'チェックボックスが変更された時(ChageとIndexChangeは必須)
        '##################################################
        Dim intInd As Short = Check.GetIndex(sender)
        ' Only counts the change when a check box has focus, so changes made by code from
        ' elsewhere leave PropertyArray and intChange untouched.
        If TypeOf Me.ActiveControl Is CheckBox Then

            Select Case intInd

                Case 6 '行・列の自動調整'
                    ' Forces a real combo selection first, so the stored value can never come out
                    ' as -1 or 999.
                    If Combo.Item(6).SelectedIndex = -1 Then
                        Combo.Item(6).SelectedIndex = 0
                    End If
                    ' Packs the check state and the combo index into one number: unchecked with
                    ' index 2 stores 2, checked with index 2 stores 1002. An indeterminate state
                    ' matches neither case and leaves lngDat unchanged.
                    Select Case Check.Item(6).CheckState
                        Case 0
                            PropertyArray(6).lngDat = Combo.Item(6).SelectedIndex
                        Case 1
                            PropertyArray(6).lngDat = 1000 + Combo.Item(6).SelectedIndex
                    End Select
                ' Box 20 stores nothing here; it is only flagged as changed below.
                Case 20
            End Select
            intChange = -1
        End If
    End Sub

    'ComboBox
    '-------------------------------------------------------------------------------
    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        '##################################################
        'コンボが変更された時(ChageとIndexChangeは必須)
        '##################################################
        Dim Index As Short = Combo.GetIndex(eventSender)
        Dim strWork() As String
        If TypeOf Me.ActiveControl Is ComboBox Then

            Select Case Index

                ' The direction is stored directly as the selected index.
                Case 1 '向き'
                    PropertyArray(1).lngDat = Combo.Item(1).SelectedIndex

                ' Boxes 2 to 5 write nothing into PropertyArray; a change only sets intChange.
                Case 2 'ﾙｰﾌﾟの項目名'

                Case 3 'ﾒｲﾝ名'

                Case 4 'ｻﾌﾞ名'

                Case 5 'ﾒｲﾝの区切り'

                ' Uses the same encoding as the check box handler. Unlike that handler, it does
                ' not force a selection of -1 to 0.
                Case 6 '行・列の自動調整'
                    Select Case Check.Item(6).CheckState
                        Case 0
                            PropertyArray(6).lngDat = Combo.Item(6).SelectedIndex
                        Case 1
                            PropertyArray(6).lngDat = 1000 + Combo.Item(6).SelectedIndex
                    End Select


                End Select

            intChange = -1

        End If
    End Sub

    Private Sub Combo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Enter
        Got_Focus(Combo((Combo.GetIndex(eventSender))))

    End Sub

    Private Sub Combo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Leave
        Lost_Focus(Combo((Combo.GetIndex(eventSender))))

    End Sub

    ' Command
    '------------------------------------------------------------------------------------
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        '２００６．１０ＳＤＩ対応
        Select Case Index
            ' Sets intCancel to 0 so the caller can tell OK from Cancel. The close still goes
            ' through FormClosing, which can block it.
            Case 0 'OK'
                intCancel = 0
                Me.Close()

            ' Leaves intCancel at the -1 set on load.
            Case 1 'ｷｬﾝｾﾙ'
                Me.Close()

            Case 2
                Select Case intKind
                    ' These kinds have no follow-up dialog, so the button does nothing.
                    Case -1, 0, 3, 10 To 19
                    Case 2
                        ' Every branch below works the same way: its module's Sho routine shows
                        ' the dialog with this form as the parent, and intCancel 0 on return marks
                        ' the data as changed.
                        Dim FormInstance As New R050F
                        R050B.R050Sho(FormInstance, Me)
                        If FormInstance.intCancel = 0 Then
                            intChange = -1
                        End If
                        FormInstance = Nothing
                    Case 100
                        Dim FormInstance As New R100F
                        R100B.R100Sho(FormInstance, Me)
                        If FormInstance.intCancel = 0 Then
                            intChange = -1
                        End If
                        FormInstance = Nothing
                    Case 101
                        Dim FormInstance As New R101F
                        R101B.R101Sho(FormInstance, Me)
                        If FormInstance.intCancel = 0 Then
                            intChange = -1
                        End If
                        FormInstance = Nothing
                    Case 102
                        Select Case lngFie
                            ' A field value of -2 opens R107F; any other value opens R102F.
                            Case Is = -2
                                Dim FormInstance As New R107F
                                R107B.R107Sho(FormInstance, Me)
                                If FormInstance.intCancel = 0 Then
                                    intChange = -1
                                End If
                                FormInstance = Nothing
                            Case Else
                                Dim FormInstance As New R102F
                                R102B.R102Sho(FormInstance, Me)
                                If FormInstance.intCancel = 0 Then
                                    intChange = -1
                                End If
                                FormInstance = Nothing
                        End Select
                    Case 103
                        Dim FormInstance As New R103F
                        R103B.R103Sho(FormInstance, Me)
                        If FormInstance.intCancel = 0 Then
                            intChange = -1
                        End If
                        FormInstance = Nothing
                    Case 104
                        Dim FormInstance As New R104F
                        R104B.R104Sho(FormInstance, Me)
                        If FormInstance.intCancel = 0 Then
                            intChange = -1
                        End If
                        FormInstance = Nothing
                    Case 105
                        Dim FormInstance As New R105F
                        R105B.R105Sho(FormInstance, Me)
                        If FormInstance.intCancel = 0 Then
                            intChange = -1
                        End If
                        FormInstance = Nothing
                End Select

            ' Buttons 3 to 5 always open the same dialog, whatever intKind is.
            Case 3
                Dim FormInstance As New R001F
                R001B.R001Sho(FormInstance, Me)
                If FormInstance.intCancel = 0 Then
                    intChange = -1
                End If
                FormInstance = Nothing

            Case 4
                Dim FormInstance As New R002F
                R002B.R002Sho(FormInstance, Me)
                If FormInstance.intCancel = 0 Then
                    intChange = -1
                End If
                FormInstance = Nothing

            Case 5
                Dim FormInstance As New R003F
                R003B.R003Sho(FormInstance, Me)
                If FormInstance.intCancel = 0 Then
                    intChange = -1
                End If
                FormInstance = Nothing

            Case 20
                ' Reuses the font dialog of the N100F default instance, preloaded with label 20's
                ' current font.
                With My.Forms.N100F.FontDialog1
                    .Font = Label.Item(Index).Font
                    If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
                        Label.Item(Index).Font = .Font
                        ' Choosing a font also ticks check box 20. Focus is then on the button, so
                        ' the check box handler does not count this change, and intChange is set
                        ' directly on the next line.
                        If Check.Item(Index).Checked = False Then
                            Check.Item(Index).Checked = True
                        End If
                        intChange = -1
                    End If
                End With

        End Select

    End Sub

    Private Sub R000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'フォームの表示位置、サイズを復元する
        If My.Settings.R000F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
            ' Comparing a Point with Nothing compares it with (0,0), so a location saved exactly
            ' at (0,0) is treated as unset and the form keeps its default placement.
            If My.Settings.R000F_Location <> Nothing Then
                ' Restores the saved position only when ModuB.Screen_Check accepts the saved X and
                ' Y. The saved size is restored only together with the position.
                If ModuB.Screen_Check(My.Settings.R000F_Location.X, My.Settings.R000F_Location.Y) Then
                    Me.Location = My.Settings.R000F_Location
                    Me.Size = My.Settings.R000F_Size
                End If
            End If
        End If
        ' The window state is always restored, even when the position was not.
        Me.WindowState = My.Settings.R000F_WindowState

        intCancel = -1 'キャンセルフラグ -1=OK, 0=キャンセル
        intChange = 0 'データ変更有りフラグ 0=無し, -1=有り

    End Sub

    Private Sub R000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The result of R000B.R000Fun becomes Cancel, so True keeps the form open for both OK and
        ' Cancel.
        eventArgs.Cancel = R000B.R000Fun(Me)
    End Sub

    Private Sub R000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'フォームの表示位置、サイズを保存する
        If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            My.Settings.R000F_Location = Me.Location
            My.Settings.R000F_Size = Me.Size
        End If
        My.Settings.R000F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub

    'NumericUpDown検索/Double click
    '------------------------------------------------------------------------------
    Private Sub ImNumber_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_2.DoubleClick, _ImNumber_20.DoubleClick, _ImNumber_21.DoubleClick, _ImNumber_22.DoubleClick, _ImNumber_23.DoubleClick, _ImNumber_3.DoubleClick, _ImNumber_4.DoubleClick, _ImNumber_5.DoubleClick, _ImNumber_13.DoubleClick

        ' NumUD is set before the calculator opens so that newSSNum_Change writes into this box.
        If Not blnNumUD Then

            NumUD = sender
            Load_Calc(Me, sender)

        End If

    End Sub

    Private Sub _ImNumber_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _ImNumber_2.KeyUp, _ImNumber_20.KeyUp, _ImNumber_21.KeyUp, _ImNumber_22.KeyUp, _ImNumber_23.KeyUp, _ImNumber_3.KeyUp, _ImNumber_4.KeyUp, _ImNumber_5.KeyUp, _ImNumber_13.KeyUp

        ' A key release ends any value-change sequence, so a later double-click can open the
        ' calculator again. F4 opens it at once.
        blnNumUD = False

        If e.KeyCode = Keys.F4 Then

            NumUD = sender
            Load_Calc(Me, sender)

        End If

    End Sub

    Private Sub _ImNumber_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_2.MouseUp, _ImNumber_20.MouseUp, _ImNumber_21.MouseUp, _ImNumber_22.MouseUp, _ImNumber_23.MouseUp, _ImNumber_13.MouseUp, _ImNumber_3.MouseUp, _ImNumber_4.MouseUp, _ImNumber_5.MouseUp

        blnNumUD = False

    End Sub

    'ImNumber
    '-----------------------------------------------------------------------------------
    Private Sub ImNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_2.ValueChanged, _ImNumber_20.ValueChanged, _ImNumber_21.ValueChanged, _ImNumber_22.ValueChanged, _ImNumber_23.ValueChanged, _ImNumber_13.ValueChanged, _ImNumber_3.ValueChanged, _ImNumber_4.ValueChanged, _ImNumber_5.ValueChanged
        '##################################################
        '数値が変更された時(ChageとIndexChangeは必須)
        '##################################################
        If TypeOf Me.ActiveControl Is NumericUpDown Then

            ' Tag must hold a number. It picks the box, and boxes 2 to 5 record nothing beyond the
            ' changed flag.
            Select Case CShort(sender.tag)
                Case 2 '開始'

                Case 3 '終了'

                Case 4 'ステップ'

                Case 5 'レコード'

                ' Boxes 20 to 23 tick check box 20, the same check box that button 20's font
                ' choice ticks.
                Case 20, 21, 22, 23
                    Check.Item(20).Checked = True
            End Select
            intChange = -1
        End If

        ' Set even when the change is not counted, so the next double-click is ignored until a key
        ' or mouse release.
        blnNumUD = True

    End Sub

    Private Sub ImNumber_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_2.GotFocus, _ImNumber_20.GotFocus, _ImNumber_21.GotFocus, _ImNumber_22.GotFocus, _ImNumber_23.GotFocus, _ImNumber_13.GotFocus, _ImNumber_3.GotFocus, _ImNumber_4.GotFocus, _ImNumber_5.GotFocus

        Got_Focus(sender)

    End Sub

    Private Sub ImNumber_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_2.LostFocus, _ImNumber_20.LostFocus, _ImNumber_21.LostFocus, _ImNumber_22.LostFocus, _ImNumber_23.LostFocus, _ImNumber_13.LostFocus, _ImNumber_3.LostFocus, _ImNumber_4.LostFocus, _ImNumber_5.LostFocus

        Lost_Focus(sender)

    End Sub

    ''' <summary>
    ''' Reads cell (0,0) of the calculator's first sheet into the box saved in NumUD, then removes
    ''' the calculator from that box's child controls. NumUD must already be set, and a value
    ''' outside the box's Minimum to Maximum range raises ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)

        '計算機より値の取得

        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)

    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged, CheckBox5.CheckedChanged, CheckBox4.CheckedChanged, CheckBox3.CheckedChanged, CheckBox2.CheckedChanged

        ' Each check box enables or disables the numeric box with the same Tag. This handler does
        ' not check focus and does not set intChange.
        Select Case CInt(sender.tag)
            Case 2
                _ImNumber_2.Enabled = sender.Checked
            Case 3
                _ImNumber_3.Enabled = sender.Checked
            Case 4
                _ImNumber_4.Enabled = sender.Checked
            Case 5
                _ImNumber_5.Enabled = sender.Checked
            Case 13
                _ImNumber_13.Enabled = sender.Checked
        End Select

    End Sub

End Class
