' Keeps the form's tables of control, tab page, grid column, bar and link parameter records, with
' index-based resize, set, get and count helpers that other code uses to build and read them.
' Check boxes, buttons and combo boxes route their events here. The handlers read an index from
' the sender's Tag and look up that entry's tab and control-name prefix in ControlArray. Once
' blnShown is True, they pass the new value to Change. Menu picks go on to F100Mnu, and activation
' or some button clicks check a radio button on an open E900F form.
Partial Class F100F
    Inherits System.Windows.Forms.Form

    Private WithEvents ec As FarPoint.Win.Spread.CellType.GeneralEditor

    '■Mnu関連
    Public Sub ControlArray_ReDim(ByVal intInd As Short)
        ' ReDim Preserve sets the upper bound to intInd, so the array holds intInd + 1 entries and
        ' keeps existing ones. For example, ReDim(4) gives slots 0 to 4, and a smaller value drops
        ' the higher entries.
        ReDim Preserve ControlArray(intInd)

    End Sub
    Public Sub ControlArray_Set(ByVal intInd As Short, ByRef CP As Control_Parameter)
        Dim Index As Integer

        Index = intInd
        ' intInd must be within the bound set by ControlArray_ReDim, or the assignment throws
        ' IndexOutOfRangeException.
        ControlArray(Index) = CP

    End Sub
    Public Sub ControlArray_Get(ByVal intInd As Short, ByRef CP As Control_Parameter)

        ' CP is ByRef, so the caller's variable receives the stored entry.
        CP = ControlArray(intInd)

    End Sub
    Public Function ControlArray_Count() As Integer

        ' Count is the upper bound plus one, so after ControlArray_ReDim(4) this returns 5.
        ControlArray_Count = ControlArray.Count

    End Function
    Public Sub TabPageArray_ReDim(ByVal intInd As Short)
        ReDim Preserve TabPageArray(intInd)

    End Sub
    Public Sub TabPageArray_Set(ByVal intInd As Short, ByRef TP As TabPage_Parameter)
        Dim Index As Integer

        Index = intInd
        TabPageArray(Index) = TP

    End Sub
    Public Sub TabPageArray_Get(ByVal intInd As Short, ByRef TP As TabPage_Parameter)

        TP = TabPageArray(intInd)

    End Sub
    Public Function TabPageArray_Count() As Integer

        TabPageArray_Count = TabPageArray.Count

    End Function
    Public Sub GridArray_Dim(ByVal intInd As Short, ByVal intColumn As Integer)
        ' Unlike GridArray_ReDim, there is no Preserve here, so every existing grid entry is
        ' discarded. Only entry intInd gets a Column array; the other entries' Column arrays are
        ' left unset.
        ReDim GridArray(intInd)
        ReDim GridArray(intInd).Column(intColumn)

    End Sub
    Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ' Keeps the other grids, then resizes only the Column array of grid intInd, keeping its
        ' existing columns.
        ReDim Preserve GridArray(intInd)
        ReDim Preserve GridArray(intInd).Column(intColumn)

    End Sub
    Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        Dim Row As Integer

        Row = intColumn
        ' Row holds a column index, not a row.
        GridArray(intInd).Column(Row) = GCP

    End Sub
    Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)

        GCP = GridArray(intInd).Column(intColumn)

    End Sub
    Public Function GridArray_Count() As Integer

        GridArray_Count = GridArray.Count

    End Function
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer

        ' Gives the column count of one grid, which newButton_Click uses as its loop bound when it
        ' looks for a field's column.
        GridArray_Column_Count = GridArray(intInd).Column.Count

    End Function
    Public Sub BarArray_ReDim(ByVal intInd As Short)
        ReDim Preserve BarArray(intInd)

    End Sub
    Public Sub BarArray_Set(ByVal intInd As Short, ByRef BP As Bar_Parameter)
        Dim Index As Integer

        Index = intInd
        BarArray(Index) = BP

    End Sub
    Public Sub BarArray_Get(ByVal intInd As Short, ByRef BP As Bar_Parameter)

        BP = BarArray(intInd)

    End Sub
    Public Function BarArray_Count() As Integer

        BarArray_Count = BarArray.Count

    End Function
    Public Sub LinkArray_ReDim(ByVal intInd As Short)
        ReDim Preserve LinkArray(intInd)

    End Sub
    Public Sub LinkArray_Set(ByVal intInd As Short, ByRef LP As Link_Parameter)
        Dim Index As Integer

        Index = intInd
        LinkArray(Index) = LP

    End Sub
    Public Sub LinkArray_Get(ByVal intInd As Short, ByRef LP As Link_Parameter)

        LP = LinkArray(intInd)

    End Sub
    Public Function LinkArray_Count() As Integer

        LinkArray_Count = LinkArray.Count

    End Function
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)

        ' Every case body is empty, so each menu selection reaches F100Mnu unchanged, whatever tab
        ' is selected.
        Select Case TabControl1.SelectedIndex
            Case 0
            Case 1
                Select Case mn0
                    Case 1
                        Select Case mn1
                            Case 50 'プロセス管理
                            Case 51 'Grr解析
                        End Select
                    Case 2
                        Select Case mn1
                            Case 3 'Remove
                        End Select
                End Select
            Case 2
        End Select

        F100Mnu(Me, mn0, mn1, mn2, mn3, mn4)

    End Sub
    Public Sub newCheckBox_CheckedChanged(sender As Object, e As EventArgs)

        Dim intCtrlIndex As Integer
        Dim CI As CheckItem

        ' Tag is read late-bound as an Integer. A value of zero or more is the control index for
        ' an item check box. A negative value encodes, as -(index + 1), the index of a
        ' NumericUpDown that the box enables.
        intCtrlIndex = sender.tag
        ' Changes are ignored until blnShown is True.
        If blnShown = False Then Exit Sub
        If intCtrlIndex >= 0 Then
            CI.Checked = sender.Checked
            ' The number in the name from character 8 onward, minus the control index, gives the
            ' item's offset. For example, a suffix of 12 with Tag 10 gives Number 2.
            CI.Number = CInt(sender.name.SubString(8)) - intCtrlIndex
            Change(Me, intCtrlIndex, CI)
        Else
            ' This reverses the encoding: Tag -4 gives Abs(-3) = 3, and Tag -1 gives index 0.
            intCtrlIndex = Math.Abs(intCtrlIndex + 1)
            Dim CP As Control_Parameter
            ControlArray_Get(intCtrlIndex, CP)
            Dim CB As NumericUpDown
            ' The partner control is found by name, which is the entry's strCon prefix followed by
            ' its index, on tab page CP.intTab.
            CB = TabControl2.TabPages(CP.intTab).Controls(CP.strCon & intCtrlIndex)
            CB.Enabled = sender.Checked
            ' Checking the box sends the spinner's current value. Unchecking it sends Nothing.
            If sender.Checked = True Then
                With CB
                    Change(Me, intCtrlIndex, .Value)
                End With
            Else
                Change(Me, intCtrlIndex, Nothing)
            End If
        End If

    End Sub
    Public Sub newCheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newButton_Click(ByVal sender As Object, ByVal e As EventArgs)

        TabControl2.Tag = sender.Tag
        Dim intCtrlIndex As Integer
        intCtrlIndex = sender.tag
        Dim GCP As GridColumn_Parameter
        Dim intTab As Short
        intTab = ControlArray(intCtrlIndex).intTab
        Dim strCon As String
        strCon = ControlArray(intCtrlIndex).strCon
        ' The control-name prefix stored for this index decides the action.
        Select Case strCon
            Case "command"
                Select Case ControlArray(intCtrlIndex).lngTbl
                    ' Codes 100 to 104 all switch to tab 1. Only code 101 also searches grid 1's
                    ' columns for the one whose lngFie matches this button's field. It then moves
                    ' FpSpread1's active cell to that column and keeps the active row, so a match
                    ' at column 3 gives SetActiveCell(row, 3).
                    Case 100, 101, 102, 103, 104
                        '100:スペック表示 102:SPC 103:タグ仕様 104:インタフェース
                        Dim i As Integer
                        TabControl1.SelectTab(1)
                        If ControlArray(intCtrlIndex).lngTbl = 101 Then
                            For i = 0 To GridArray_Column_Count(1) - 1
                                GridArray_Get(1, i, GCP)
                                If GCP.lngFie = ControlArray(intCtrlIndex).lngFie Then
                                    Dim intRow As Integer
                                    intRow = FpSpread1.Sheets(0).ActiveRowIndex
                                    FpSpread1.Sheets(0).SetActiveCell(intRow, i)
                                    Exit For
                                End If
                            Next
                        End If
                    ' Follows the same steps as code 101, but uses tab 2, grid 5 and FpSpread5.
                    Case 105
                        Dim i As Integer
                        TabControl1.SelectTab(2)
                        For i = 0 To GridArray_Column_Count(5) - 1
                            GridArray_Get(5, i, GCP)
                            If GCP.lngFie = ControlArray(intCtrlIndex).lngFie Then
                                Dim intRow As Integer
                                intRow = FpSpread5.Sheets(0).ActiveRowIndex
                                FpSpread5.Sheets(0).SetActiveCell(intRow, i)
                                Exit For
                            End If
                        Next
                End Select
            Case "imtext_command"
                ' All three command prefixes are handled the same way. Master_Get is called with
                ' this index, then the first open form named E900F, reached late-bound, gets
                ' RadioButtonArray(1) checked.
                Master_Get(Me, 0, intCtrlIndex, -1)
                For Each FRM As Object In My.Application.OpenForms
                    If FRM.Name = "E900F" Then
                        FRM.RadioButtonArray(1).Checked = True
                        Exit For
                    End If
                Next
            Case "imtext_multi_command"
                Master_Get(Me, 0, intCtrlIndex, -1)
                For Each FRM As Object In My.Application.OpenForms
                    If FRM.Name = "E900F" Then
                        FRM.RadioButtonArray(1).Checked = True
                        Exit For
                    End If
                Next
            Case "ole_command"
                Master_Get(Me, 0, intCtrlIndex, -1)
                For Each FRM As Object In My.Application.OpenForms
                    If FRM.Name = "E900F" Then
                        FRM.RadioButtonArray(1).Checked = True
                        Exit For
                    End If
                Next
        End Select

    End Sub
    Public Sub newComboBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)

        Dim intCtrlIndex As Integer
        Dim intTab As Short
        Dim strCon As String
        Dim strValue As Object
        intCtrlIndex = sender.tag
        intTab = ControlArray(intCtrlIndex).intTab
        strCon = ControlArray(intCtrlIndex).strCon
        Select Case strCon
            Case "datacombo"
                Dim CB As ComboBox
                ' For "datacombo", the value comes from the ComboBox found by name on its tab
                ' page, read through AccessibilityObject.Value. Other prefixes use the sender's
                ' text.
                CB = TabControl2.TabPages(intTab).Controls(ControlArray(intCtrlIndex).strCon & intCtrlIndex)
                strValue = CB.AccessibilityObject.Value
            Case Else
                strValue = sender.text
        End Select

        If blnShown = True Then Change(Me, intCtrlIndex, strValue)

    End Sub
    Public Sub newComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newComboBox_SelectedIndexChanged(sender As Object, e As EventArgs)

        Dim intCtrlIndex As Integer
        Dim CI As ComboItem
        intCtrlIndex = sender.tag
        ' An index of -1 means no item is selected, so nothing is sent.
        If sender.SelectedIndex < 0 Then Exit Sub
        ' Each item is taken to be a ComboItem, and its Number, not its text, is passed to Change.
        CI = sender.Items(sender.SelectedIndex)
        If blnShown = True Then Change(Me, intCtrlIndex, CI.Number)

    End Sub
    Public Sub newComboBox_SelectedValueChanged(sender As Object, e As EventArgs)

        Dim intCtrlIndex As Integer
        intCtrlIndex = sender.tag
        ' Passes the displayed text rather than an item number.
        If blnShown = True Then Change(Me, intCtrlIndex, sender.Text)

    End Sub
    Private Sub F100F_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Dim FRM As Object
        ' Activating this form checks RadioButtonArray(0) on E900F, while the command buttons
        ' check RadioButtonArray(1).
        For Each FRM In My.Application.OpenForms
            If FRM.Name = "E900F" Then
                FRM.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next

    End Sub
End Class
