' Edits a set of numeric parameter slots for a group of items in a dialog, and remembers the
' window's position, size and state in My.Settings. SimplArray holds the items, ComboArray holds
' the item behind each ComboBox(0) selection, and AllProArray holds the AllPro slots for each item
' at the same index as in SimplArray. Once Shown sets blnShown, each change to a combo or number
' box takes the item chosen in ComboBox(0). It then walks every other item on the same intPage,
' sorts each into flag groups by intKind (and by lngTbl or lngFie), and writes the control's value
' into the slots those groups map to, setting intChange to -1. Number boxes can open Load_Calc on
' double-click or F4, and newSSNum_Change writes the result back into the box, which runs the same
' store path. Load sets intCancel to -1, OK sets it to 0, and FormClosing lets R010Fun veto the
' close.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Friend Class R010F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets this to -1 and only the OK button in this class sets it to 0, so -1 after closing
    ''' means the form closed some other way.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Load clears this to 0; every handler that writes an AllPro value sets it to -1 afterwards,
    ''' even when no item matched.
    ''' </summary>
    Public intChange As Short
    Public frm As Object
    ''' <summary>
    ''' Number box whose calculator was opened last; newSSNum_Change writes the calculator result
    ''' into it.
    ''' </summary>
    Private NumUD As NumericUpDown
    ''' <summary>
    ''' Set True after any number box value change and cleared on key-up or mouse-up. While True, a
    ''' double-click does not open the calculator, so a double-click that arrives right after a
    ''' value change, such as repeated clicks on the spin arrows, is ignored.
    ''' </summary>
    Private blnNumUD As Boolean
    ''' <summary>
    ''' The combo and number box handlers do nothing until this is True, so values set while the
    ''' form is being filled are not written back into AllProArray.
    ''' </summary>
    Public blnShown As Boolean      'Form_Shownイベントの有無

    ''' <summary>
    ''' Shares its outer index with SimplArray: the handlers use one intSim for both
    ''' SimplArray(intSim) and AllProArray(intSim). The inner AllPro index is a slot number, such as
    ''' slots 22 to 25 for number boxes 12 to 15.
    ''' </summary>
    Public AllProArray As AllPro_Parameter()
    Public PropertyArray As Property_Parameter()
    ''' <summary>
    ''' Entry i + 1 is the item for selection or tab index i. Check_CheckedChanged finds the same
    ''' item in SimplArray with Array.IndexOf.
    ''' </summary>
    Public ComboArray As Simpl_Parameter()
    ''' <summary>
    ''' The handler loops run from 1 to Count - 1, so element 0 is never processed.
    ''' </summary>
    Public SimplArray As Simpl_Parameter()

    ''' <summary>
    ''' Both ReDim calls take an upper bound, not a length, and keep existing contents. For example,
    ''' (3, 105) leaves 4 entries, and entry 3 gets slots 0 to 105.
    ''' </summary>
    Public Sub AllProArray_ReDim(ByVal intInd As Short, ByVal intAllPro As Integer)

        ReDim Preserve AllProArray(intInd)
        ReDim Preserve AllProArray(intInd).AllPro(intAllPro)

    End Sub

    ''' <summary>
    ''' Count is the upper bound plus one, which is why the loops run from 1 to Count - 1.
    ''' </summary>
    Public Function AllProArray_Count() As Integer

        AllProArray_Count = AllProArray.Count

    End Function

    Public Function AllProArray_AllPro_Count(ByVal intInd As Short) As Integer

        AllProArray_AllPro_Count = AllProArray(intInd).AllPro.Count

    End Function


    ''' <summary>
    ''' Resizes to upper bound intInd and keeps existing entries, as for AllProArray.
    ''' </summary>
    Public Sub PropertyArray_ReDim(ByVal intInd As Short)

        ReDim Preserve PropertyArray(intInd)

    End Sub

    Public Function PropertyArray_Count() As Integer

        PropertyArray_Count = PropertyArray.Count

    End Function


    ''' <summary>
    ''' Resizes to upper bound intInd and keeps existing entries; ComboArray(i + 1) must exist for
    ''' every selectable index i.
    ''' </summary>
    Public Sub ComboArray_ReDim(ByVal intInd As Short)

        ReDim Preserve ComboArray(intInd)

    End Sub

    Public Function ComboArray_Count() As Integer

        ComboArray_Count = ComboArray.Count

    End Function


    ''' <summary>
    ''' Resizes to upper bound intInd and keeps existing entries; AllProArray needs at least as many
    ''' entries, because the two are walked with the same index.
    ''' </summary>
    Public Sub SimplArray_ReDim(ByVal intInd As Short)

        ReDim Preserve SimplArray(intInd)

    End Sub

    Public Function SimplArray_Count() As Integer

        SimplArray_Count = SimplArray.Count

    End Function

    ''' <summary>
    ''' Check boxes are ignored while the form is hidden. Only Check(6) stores a value here, and it
    ''' uses TabControl2 rather than ComboBox(0) to choose the item.
    ''' </summary>
    Private Sub Check_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
        Dim Index As Short = Check.GetIndex(sender)
        Dim intSimNum As Short

        If Not Me.Visible Then Exit Sub

        With ComboArray(TabControl2.SelectedIndex + 1)
            ' The item's position in SimplArray is its AllProArray index. When the item is not
            ' found, the handler leaves without setting intChange.
            intSimNum = Array.IndexOf(SimplArray, ComboArray(TabControl2.SelectedIndex + 1))
            If intSimNum = -1 Then Exit Sub

            Select Case Index
                Case 6
                    ' Forces a selection so that the stored value is never built from -1.
                    If Combo(6).SelectedIndex = -1 Then Combo(6).SelectedIndex = 0
                    ' Slot 6 packs both controls into one number: with combo item 2 selected,
                    ' checked stores 1002 and unchecked stores 2.
                    If Check(6).Checked Then
                        AllProArray(intSimNum).AllPro(6).lngDat = 1000 + Combo(6).SelectedIndex
                    Else
                        AllProArray(intSimNum).AllPro(6).lngDat = Combo(6).SelectedIndex
                    End If
            End Select
        End With

        ' Reached for every check box index, including those that stored nothing.
        intChange = -1

    End Sub

    ''' <summary>
    ''' Combo changes are ignored until Shown. The handler applies the combo's SelectedIndex to
    ''' every item on the same page as the ComboBox(0) item, grouped by kind. After the loop, combo
    ''' 10 also turns the hierarchy controls on or off.
    ''' </summary>
    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        Dim Index As Short = Combo.GetIndex(eventSender)
        Dim intSim As Short
        Dim ComboSimplArray As Simpl_Parameter
        Dim SimplArrays As Simpl_Parameter

        '初期設定中はイベント無視
        If Not blnShown Then Exit Sub

        'コンボボックスの選択項目に合った簡易項目
        SimplArrays = ComboArray(ComboBox(0).SelectedIndex + 1)

        'すべての簡易に対する選択項目
        For intSim = 1 To SimplArray_Count() - 1
            'ある簡易用に
            ComboSimplArray = SimplArray(intSim)

            'もしページが異なれば無視
            If Not SimplArrays.intPage = ComboSimplArray.intPage Then Continue For

            'もし種類が一致したら

            Dim Boo_Cnt As Boolean = False
            ' Each flag names a group of slots that the selected combo may write for this item.
            ' All flags are reset for every item in the loop.
            Dim Boo_Rec As Boolean = False
            Dim Boo_Stp As Boolean = False
            Dim Boo_Str As Boolean = False
            Dim Boo_Rad As Boolean = False
            Dim Boo_Col As Boolean = False
            Dim Boo_Fil As Boolean = False
            Dim Boo_All As Boolean = False
            Dim Boo_Lay As Boolean = False

            ' For kinds -1 to 3, 10 to 19 and 200, only items with exactly the selected kind get
            ' Cnt. For kinds 100 to 105, the selected kind does not matter: each item on the page
            ' is grouped by its own kind. For example, if the selected kind is 101, an item of
            ' kind 103 gets Cnt and Col. A selected kind such as 5 matches no case, so nothing is
            ' written.
            Select Case SimplArrays.intKind
                Case -1 To 3
                    If SimplArrays.intKind = ComboSimplArray.intKind Then Boo_Cnt = True
                    ' Rec is set only when the kinds match and the kind is 2.
                    Boo_Rec = Boo_Cnt And SimplArrays.intKind = 2 '階層表
                Case 10 To 19
                    If SimplArrays.intKind = ComboSimplArray.intKind Then Boo_Cnt = True
                Case 100 To 105
                    Select Case ComboSimplArray.intKind
                        Case 100
                            ' For kind 100, lngTbl 104 gives Cnt only, 101 gives Str and Lay, and
                            ' any other value gives Cnt and Str.
                            Select Case ComboSimplArray.lngTbl
                                Case 104
                                    Boo_Cnt = True
                                Case 101
                                    Boo_Str = True
                                    Boo_Lay = True
                                Case Else
                                    Boo_Cnt = True
                                    Boo_Str = True
                            End Select
                        Case 101
                            Boo_Lay = True
                        Case 102
                            Boo_Cnt = True
                            Select Case ComboSimplArray.lngFie
                                ' Here lngFie equal to -2 times R010Fun_frm.Cst_MstAll gives Fil,
                                ' and anything else gives Rad. ImNumber_ValueChanged maps this
                                ' value to Fal and -1 to Fil instead.
                                Case -2 * R010Fun_frm.Cst_MstAll
                                    Boo_Fil = True
                                Case Else
                                    Boo_Rad = True
                            End Select
                        Case 103
                            Boo_Cnt = True
                            Boo_Col = True
                        Case 104
                            Boo_Cnt = True
                            Boo_All = True
                        Case 105
                            Boo_Lay = True
                            Boo_Stp = True
                    End Select
                Case 200
                    If SimplArrays.intKind = ComboSimplArray.intKind Then Boo_Cnt = True
            End Select


            'Cnt
            If Boo_Cnt Then
                ' Combo 1 writes its SelectedIndex into slot 1.
                Select Case Index
                    Case 1
                        AllProArray(intSim).AllPro(1).lngDat = Combo(Index).SelectedIndex
                End Select
            End If

            If Boo_Rec Then
                Select Case Index
                    Case 10, 11
                        ' Combos 10 and 11 go to slots 20 and 21. This is the same offset of 10
                        ' that number boxes 12 to 15 use for slots 22 to 25.
                        AllProArray(intSim).AllPro(Index + 10).lngDat = Combo(Index).SelectedIndex
                End Select
            End If


            If Boo_Rad Then
            End If

            If Boo_Str Then
            End If

            If Boo_Lay Then
                Select Case Index
                    Case 31
                        ' Combo 31 writes slot 1, the same slot combo 1 writes through Cnt.
                        AllProArray(intSim).AllPro(1).lngDat = Combo(Index).SelectedIndex
                End Select
            End If

            If Boo_Col Then
                ' Combos 7 and 101 write the slot with the same number.
                Select Case Index
                    Case 7
                        AllProArray(intSim).AllPro(7).lngDat = Combo(Index).SelectedIndex
                    Case 101
                        AllProArray(intSim).AllPro(101).lngDat = Combo(Index).SelectedIndex
                End Select
            End If


            If Boo_Fil Then
            End If

            'All
            If Boo_All Then
                ' Combos 7, 8 and 101 write the slot with the same number.
                Select Case Index
                    Case 7
                        AllProArray(intSim).AllPro(7).lngDat = Combo(Index).SelectedIndex
                    Case 8
                        AllProArray(intSim).AllPro(8).lngDat = Combo(Index).SelectedIndex
                    Case 101
                        AllProArray(intSim).AllPro(101).lngDat = Combo(Index).SelectedIndex
                End Select
            End If

            If Boo_Stp Then
                ' Combos 101 and 8 write the slot with the same number.
                Select Case Index
                    Case 101
                        AllProArray(intSim).AllPro(101).lngDat = Combo(Index).SelectedIndex
                    Case 8
                        AllProArray(intSim).AllPro(8).lngDat = Combo(Index).SelectedIndex
                End Select
            End If

        Next intSim

        ' Set once after the loop, whether or not any slot was written.
        intChange = -1

        ' Index is reused as an on/off flag for the hierarchy controls. Selection 0 or 2 sets it
        ' to 0 and disables combo 11 and number boxes 12 to 15 with their check boxes. Selection 1
        ' sets it to -1 and enables them. Any other selection, such as -1, leaves it at 10, which
        ' is nonzero, so they are enabled.
        Select Case Index
            Case 10
                Select Case Combo(10).SelectedIndex
                    Case 0
                        Index = 0
                    Case 1
                        Index = -1
                    Case 2
                        Index = 0
                End Select

                If Index = 0 Then
                    Combo(11).Enabled = False
                    _ImNumber_12.Enabled = False
                    CheckBox12.Enabled = False
                    _ImNumber_13.Enabled = False
                    CheckBox13.Enabled = False
                    _ImNumber_14.Enabled = False
                    CheckBox14.Enabled = False
                    _ImNumber_15.Enabled = False
                    CheckBox15.Enabled = False
                Else
                    Combo(11).Enabled = True
                    _ImNumber_12.Enabled = True
                    CheckBox12.Enabled = True
                    _ImNumber_13.Enabled = True
                    CheckBox13.Enabled = True
                    _ImNumber_14.Enabled = True
                    CheckBox14.Enabled = True
                    _ImNumber_15.Enabled = True
                    CheckBox15.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Passes the combo to the shared Got_Focus routine.
    ''' </summary>
    Private Sub Combo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Enter
        Dim Index As Short = Combo.GetIndex(eventSender)
        Got_Focus(Combo(Index))
    End Sub

    ''' <summary>
    ''' Passes the combo to the shared Lost_Focus routine.
    ''' </summary>
    Private Sub Combo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Leave
        Dim Index As Short = Combo.GetIndex(eventSender)
        Lost_Focus(Combo(Index))
    End Sub

    ''' <summary>
    ''' Calls R010Cmb only when focus is on a combo inside a SplitContainer. Changes made while
    ''' focus is elsewhere, such as setting SelectedIndex from code, do not reach R010Cmb.
    ''' </summary>
    Private Sub ComboBox_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboBox.SelectedIndexChanged
        Dim Index As Short = ComboBox.GetIndex(eventSender)

        If TypeOf Me.ActiveControl Is SplitContainer Then
            If TypeOf CType(Me.ActiveControl, SplitContainer).ActiveControl Is ComboBox Then
                R010Cmb(Me, CType(ComboBox(Index), ComboBox).SelectedIndex)
            End If
        End If
    End Sub

    Private Sub ComboBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboBox.Enter
        Dim Index As Short = ComboBox.GetIndex(eventSender)
        Got_Focus(ComboBox(Index))
    End Sub

    Private Sub ComboBox_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboBox.Leave
        Dim Index As Short = ComboBox.GetIndex(eventSender)
        Lost_Focus(ComboBox(Index))
    End Sub
    ''' <summary>
    ''' Both buttons close the form through FormClosing, where R010Fun can keep it open. Only OK
    ''' sets intCancel to 0 first, and Cancel leaves the -1 set at Load.
    ''' </summary>
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Select Case Index
            Case 0                                                                 'ok

                intCancel = 0
                Me.Close()

            Case 1                                                                 'cancel

                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' The saved bounds are restored only when the saved state is Normal, a location was saved, and
    ''' Screen_Check accepts that point; otherwise the default placement stays. The saved window
    ''' state is applied in every case.
    ''' </summary>
    Private Sub R010F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'ウィンドウの位置とサイズ
        If My.Settings.R010F_WindowState = FormWindowState.Normal Then
            ' Comparing a Point with Nothing tests against (0,0), so a location saved as (0,0)
            ' counts as no saved location.
            If My.Settings.R010F_Location = Nothing Then
            Else
                If Screen_Check(My.Settings.R010F_Location.X, My.Settings.R010F_Location.Y) Then
                    Me.Location = My.Settings.R010F_Location
                    Me.Size = My.Settings.R010F_Size
                End If
            End If
        End If

        Me.WindowState = My.Settings.R010F_WindowState

        ' Start values: not confirmed by OK, nothing changed.
        intCancel = -1
        intChange = 0
    End Sub

    Private Sub R010F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' The result of R010Fun becomes the cancel flag, so True keeps the form open.
        Cancel = R010Fun(Me)
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Location and size are stored only in the Normal state, so closing while maximized or
    ''' minimized keeps the last normal bounds. The state itself is stored every time before the
    ''' settings are saved.
    ''' </summary>
    Private Sub R010F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'ウィンドウの位置とサイズを記憶する
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.R010F_Location = Me.Location
            My.Settings.R010F_Size = Me.Size
        End If
        'ウィンドウの状態を保存する
        My.Settings.R010F_WindowState = Me.WindowState
        '変更した設定値を保存する
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Records the box in NumUD before calling Load_Calc, so that newSSNum_Change knows where to
    ''' write the result.
    ''' </summary>
    Private Sub ImNumber_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles _
    _ImNumber_5.DoubleClick, _ImNumber_4.DoubleClick, _ImNumber_3.DoubleClick, _ImNumber_2.DoubleClick, _
    _ImNumber_15.DoubleClick, _ImNumber_14.DoubleClick, _ImNumber_13.DoubleClick, _ImNumber_12.DoubleClick, _
    _ImNumber_104.DoubleClick, _ImNumber_105.DoubleClick, _ImNumber_32.DoubleClick, _ImNumber_33.DoubleClick, _
    _ImNumber_34.DoubleClick

        If Not blnNumUD Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub
    ''' <summary>
    ''' F4 clears blnNumUD and opens the calculator whatever the flag was.
    ''' </summary>
    Private Sub _ImNumber_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
    _ImNumber_5.KeyUp, _ImNumber_4.KeyUp, _ImNumber_3.KeyUp, _ImNumber_2.KeyUp, _
    _ImNumber_15.KeyUp, _ImNumber_14.KeyUp, _ImNumber_13.KeyUp, _ImNumber_12.KeyUp, _
    _ImNumber_104.KeyUp, _ImNumber_105.KeyUp, _ImNumber_32.KeyUp, _ImNumber_33.KeyUp, _
    _ImNumber_34.KeyUp

        blnNumUD = False
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub
    ''' <summary>
    ''' Clears blnNumUD, so the next double-click can open the calculator.
    ''' </summary>
    Private Sub _ImNumber_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
    _ImNumber_5.MouseUp, _ImNumber_4.MouseUp, _ImNumber_3.MouseUp, _ImNumber_2.MouseUp, _
    _ImNumber_15.MouseUp, _ImNumber_14.MouseUp, _ImNumber_13.MouseUp, _ImNumber_12.MouseUp, _
    _ImNumber_104.MouseUp, _ImNumber_105.MouseUp, _ImNumber_32.MouseUp, _ImNumber_33.MouseUp, _
    _ImNumber_34.MouseUp

        blnNumUD = False

    End Sub
    ''' <summary>
    ''' Stores the value of the changed number box into slots of matching items on the same page,
    ''' using the same grouping as the combo handler plus a Fal group. blnNumUD is set even before
    ''' Shown.
    ''' </summary>
    Private Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
    _ImNumber_5.ValueChanged, _ImNumber_4.ValueChanged, _ImNumber_3.ValueChanged, _ImNumber_2.ValueChanged, _
    _ImNumber_15.ValueChanged, _ImNumber_14.ValueChanged, _ImNumber_13.ValueChanged, _ImNumber_12.ValueChanged, _
    _ImNumber_104.ValueChanged, _ImNumber_105.ValueChanged, _ImNumber_32.ValueChanged, _ImNumber_33.ValueChanged, _
    _ImNumber_34.ValueChanged

        ' The Case labels below expect the Tag to be the number in the control's name, such as 32
        ' for _ImNumber_32.
        Dim Index As Short = sender.tag
        Dim intSim As Short
        Dim ComboSimplArray As Simpl_Parameter
        Dim SimplArrays As Simpl_Parameter

        If blnShown Then

            'コンボボックスの選択項目に合った簡易項目
            SimplArrays = ComboArray(ComboBox(0).SelectedIndex + 1)

            'すべての簡易に対する選択項目
            For intSim = 1 To SimplArray_Count() - 1
                'ある簡易用に
                ComboSimplArray = SimplArray(intSim)

                'もしページが異なれば無視
                If Not SimplArrays.intPage = ComboSimplArray.intPage Then Continue For

                'もし種類が一致したら

                Dim Boo_Cnt As Boolean = False
                Dim Boo_Rec As Boolean = False
                Dim Boo_Stp As Boolean = False
                Dim Boo_Str As Boolean = False
                Dim Boo_Rad As Boolean = False
                Dim Boo_Col As Boolean = False
                Dim Boo_Fil As Boolean = False
                Dim Boo_All As Boolean = False
                Dim Boo_Lay As Boolean = False
                ' Used only in this handler, for kind 102 items whose lngFie is -2 times
                ' Cst_MstAll.
                Dim Boo_Fal As Boolean = False

                Select Case SimplArrays.intKind
                    Case -1 To 3
                        If SimplArrays.intKind = ComboSimplArray.intKind Then Boo_Cnt = True
                        Boo_Rec = Boo_Cnt And SimplArrays.intKind = 2 '階層表
                    Case 10 To 19
                        If SimplArrays.intKind = ComboSimplArray.intKind Then Boo_Cnt = True
                    Case 100 To 105
                        Select Case ComboSimplArray.intKind
                            Case 100
                                Select Case ComboSimplArray.lngTbl
                                    Case 104
                                        Boo_Cnt = True
                                    Case 101
                                        Boo_Str = True
                                        Boo_Lay = True
                                    Case Else
                                        Boo_Cnt = True
                                        Boo_Str = True
                                End Select
                            Case 101
                                Boo_Lay = True
                            Case 102
                                Boo_Cnt = True
                                Select Case ComboSimplArray.lngFie
                                    ' Three-way split: -2 times Cst_MstAll gives Fal, -1 gives
                                    ' Fil, and any other value gives Rad.
                                    Case -2 * R010Fun_frm.Cst_MstAll
                                        Boo_Fal = True
                                    Case -1
                                        Boo_Fil = True
                                    Case Else
                                        Boo_Rad = True
                                End Select
                            Case 103
                                Boo_Cnt = True
                                Boo_Col = True
                            Case 104
                                Boo_Cnt = True
                                Boo_All = True
                            Case 105
                                Boo_Lay = True
                                Boo_Stp = True
                        End Select
                    Case 200
                        If SimplArrays.intKind = ComboSimplArray.intKind Then Boo_Cnt = True
                End Select

                'Cnt
                If Boo_Cnt Then
                    ' Boxes 2 to 5 write slots 2 to 5.
                    Select Case Index
                        Case 2
                            AllProArray(intSim).AllPro(2).lngDat = _ImNumber_2.Value
                        Case 3
                            AllProArray(intSim).AllPro(3).lngDat = _ImNumber_3.Value
                        Case 4
                            AllProArray(intSim).AllPro(4).lngDat = _ImNumber_4.Value
                        Case 5
                            AllProArray(intSim).AllPro(5).lngDat = _ImNumber_5.Value
                    End Select
                End If

                If Boo_Rec Then
                    Select Case Index
                        Case 12
                            ' Boxes 12 to 15 write slots 22 to 25, only for matching kind 2 items.
                            AllProArray(intSim).AllPro(22).lngDat = _ImNumber_12.Value
                        Case 13
                            AllProArray(intSim).AllPro(23).lngDat = _ImNumber_13.Value
                        Case 14
                            AllProArray(intSim).AllPro(24).lngDat = _ImNumber_14.Value
                        Case 15
                            AllProArray(intSim).AllPro(25).lngDat = _ImNumber_15.Value
                    End Select
                End If

                If Boo_Rad Then
                    Select Case Index
                    End Select
                End If

                'Str
                If Boo_Str Then
                    Select Case Index
                        ' Box 105 writes slot 105.
                        Case 105
                            AllProArray(intSim).AllPro(105).lngDat = _ImNumber_105.Value
                    End Select
                End If

                If Boo_Lay Then
                    ' Boxes 32 to 34 write slots 2 to 4, the same slots boxes 2 to 4 write through
                    ' Cnt.
                    Select Case Index
                        Case 32
                            AllProArray(intSim).AllPro(2).lngDat = _ImNumber_32.Value
                        Case 33
                            AllProArray(intSim).AllPro(3).lngDat = _ImNumber_33.Value
                        Case 34
                            AllProArray(intSim).AllPro(4).lngDat = _ImNumber_34.Value
                    End Select
                End If

                'Col
                If Boo_Col Then
                    ' Each value is copied into three slots 19 apart: box 32 writes slots 9, 28
                    ' and 47, and box 33 writes 10, 29 and 48.
                    Select Case Index
                        Case 32
                            AllProArray(intSim).AllPro(9).lngDat = _ImNumber_32.Value
                            AllProArray(intSim).AllPro(28).lngDat = _ImNumber_32.Value
                            AllProArray(intSim).AllPro(47).lngDat = _ImNumber_32.Value
                        Case 33
                            AllProArray(intSim).AllPro(10).lngDat = _ImNumber_33.Value
                            AllProArray(intSim).AllPro(29).lngDat = _ImNumber_33.Value
                            AllProArray(intSim).AllPro(48).lngDat = _ImNumber_33.Value
                        Case 34
                            AllProArray(intSim).AllPro(11).lngDat = _ImNumber_34.Value
                            AllProArray(intSim).AllPro(30).lngDat = _ImNumber_34.Value
                            AllProArray(intSim).AllPro(49).lngDat = _ImNumber_34.Value
                        Case 105
                            AllProArray(intSim).AllPro(105).lngDat = _ImNumber_105.Value
                    End Select
                End If

                'fil
                If Boo_Fil Then
                    ' Boxes 32 to 34 write slots 9 to 11 once each, and box 105 writes slot 105.
                    Select Case Index
                        Case 32
                            AllProArray(intSim).AllPro(9).lngDat = _ImNumber_32.Value
                        Case 33
                            AllProArray(intSim).AllPro(10).lngDat = _ImNumber_33.Value
                        Case 34
                            AllProArray(intSim).AllPro(11).lngDat = _ImNumber_34.Value
                        Case 105
                            AllProArray(intSim).AllPro(105).lngDat = _ImNumber_105.Value
                    End Select
                End If

                'All
                If Boo_All Then
                    ' Same mapping as Fil: boxes 32 to 34 write slots 9 to 11, and box 105 writes
                    ' slot 105.
                    Select Case Index
                        Case 32
                            AllProArray(intSim).AllPro(9).lngDat = _ImNumber_32.Value
                        Case 33
                            AllProArray(intSim).AllPro(10).lngDat = _ImNumber_33.Value
                        Case 34
                            AllProArray(intSim).AllPro(11).lngDat = _ImNumber_34.Value
                        Case 105
                            AllProArray(intSim).AllPro(105).lngDat = _ImNumber_105.Value
                    End Select
                End If

                If Boo_Stp Then
                    Select Case Index
                        ' Box 104 writes slot 104.
                        Case 104
                            AllProArray(intSim).AllPro(104).lngDat = _ImNumber_104.Value
                    End Select
                End If
                If Boo_Fal Then
                    ' Boxes 32 to 34 write slots 11 to 13, two higher than the Fil and All groups.
                    Select Case Index
                        Case 32
                            AllProArray(intSim).AllPro(11).lngDat = _ImNumber_32.Value
                        Case 33
                            AllProArray(intSim).AllPro(12).lngDat = _ImNumber_33.Value
                        Case 34
                            AllProArray(intSim).AllPro(13).lngDat = _ImNumber_34.Value
                    End Select
                End If

            Next intSim

            ' Only marked as changed when the form has been shown.
            intChange = -1
        End If

        ' Raised on every value change, including ones from code or from the calculator, so a
        ' double-click that follows does not reopen the calculator.
        blnNumUD = True

    End Sub

    Private Sub ImNumber_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
    _ImNumber_5.GotFocus, _ImNumber_4.GotFocus, _ImNumber_3.GotFocus, _ImNumber_2.GotFocus, _
    _ImNumber_15.GotFocus, _ImNumber_14.GotFocus, _ImNumber_13.GotFocus, _ImNumber_12.GotFocus, _
    _ImNumber_104.GotFocus, _ImNumber_105.GotFocus, _ImNumber_32.GotFocus, _ImNumber_33.GotFocus, _
    _ImNumber_34.GotFocus

        ' Passes the number box to the shared Got_Focus routine.
        Got_Focus(sender)

    End Sub
    Private Sub ImNumber_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
    _ImNumber_5.LostFocus, _ImNumber_4.LostFocus, _ImNumber_3.LostFocus, _ImNumber_2.LostFocus, _
    _ImNumber_15.LostFocus, _ImNumber_14.LostFocus, _ImNumber_13.LostFocus, _ImNumber_12.LostFocus, _
    _ImNumber_104.LostFocus, _ImNumber_105.LostFocus, _ImNumber_32.LostFocus, _ImNumber_33.LostFocus, _
    _ImNumber_34.LostFocus

        ' Passes the number box to the shared Lost_Focus routine.
        Lost_Focus(sender)

    End Sub

    ''' <summary>
    ''' During Selecting, SelectedIndex still holds the tab being left, so R010Swi is passed the old
    ''' index. When it returns True, R010Cmb(Me, 0) runs before the switch; otherwise the switch is
    ''' cancelled and the current tab stays.
    ''' </summary>
    Private Sub TabControl1_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting

        If R010Swi(Me, sender.SelectedIndex) Then
            R010Cmb(Me, 0)
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' One SplitContainer1 is moved onto whichever page becomes selected, so every tab shows
        ' the same set of controls.
        SplitContainer1.Parent = sender.TabPages(sender.SelectedIndex)

    End Sub

    ''' <summary>
    ''' The value in cell (0,0) of the sender's first sheet is clamped into the box's range: with
    ''' limits 0 to 99, 150 becomes 99 and -5 becomes 0. An empty cell converts to 0. Setting Value
    ''' raises ValueChanged, which stores the number. The sender is then removed from the number
    ''' box's Controls.
    ''' </summary>
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        NumUD.Value = Math.Min(NumUD.Maximum, Math.Max(NumUD.Minimum, CDec(sender.Sheets(0).GetValue(0, 0))))
        NumUD.Controls.Remove(sender)
    End Sub
   
    ''' <summary>
    ''' The check box with Tag n enables number box n exactly while it is checked; for example,
    ''' CheckBox32 controls _ImNumber_32.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    CheckBox104.CheckedChanged, _
    CheckBox105.CheckedChanged, CheckBox12.CheckedChanged, _
    CheckBox13.CheckedChanged, CheckBox14.CheckedChanged, CheckBox15.CheckedChanged, _
    CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox32.CheckedChanged, _
    CheckBox33.CheckedChanged, CheckBox34.CheckedChanged, CheckBox4.CheckedChanged, _
    CheckBox5.CheckedChanged

        Select Case CInt(sender.tag)
            Case 2
                _ImNumber_2.Enabled = sender.Checked
            Case 3
                _ImNumber_3.Enabled = sender.Checked
            Case 4
                _ImNumber_4.Enabled = sender.Checked
            Case 5
                _ImNumber_5.Enabled = sender.Checked
            Case 12
                _ImNumber_12.Enabled = sender.Checked
            Case 13
                _ImNumber_13.Enabled = sender.Checked
            Case 14
                _ImNumber_14.Enabled = sender.Checked
            Case 15
                _ImNumber_15.Enabled = sender.Checked
            Case 32
                _ImNumber_32.Enabled = sender.Checked
            Case 33
                _ImNumber_33.Enabled = sender.Checked
            Case 34
                _ImNumber_34.Enabled = sender.Checked
            Case 104
                _ImNumber_104.Enabled = sender.Checked
            Case 105
                _ImNumber_105.Enabled = sender.Checked
        End Select

    End Sub

    ''' <summary>
    ''' From here on, combo and number box changes are written into AllProArray.
    ''' </summary>
    Private Sub R010F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        blnShown = True

    End Sub


End Class
