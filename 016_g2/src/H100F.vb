' Hosts input controls that are created at run time on the pages of TabControl2 and reports each
' user edit through Change. Each control's Tag is an index into ControlArray, whose
' Control_Parameter gives the control's tab page and its name prefix, so a control can be found
' again as prefix & index. Handlers report values only after the Shown event sets blnShown, so
' values assigned while the form is being filled are not reported. The OK and Cancel buttons set
' intCancel and intChange before closing. FormClosing lets H100Fun veto the close, and window
' placement is kept in My.Settings between sessions.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports System.Collections.Generic

Friend Class H100F
    Inherits System.Windows.Forms.Form
    '共通
    Public intCancel As Short
    Public intChange As Short
    '固有
    Public frm As E000F
    Public intTool As Short
    Public intMode As Short
    Public lngUID As Integer
    Public lngMID As Integer = -2
    Public intTyp As Short
    Public intChk As Short
    ''' <summary>
    ''' Holds the index of the label or OLE panel that was last right-clicked, and is set before the
    ''' menu routine runs.
    ''' </summary>
    Public intInd As Short  'インデックス番号(SubBoxコントロール用)
    ''' <summary>
    ''' Stays False until the Shown event, and every change handler checks it before calling Change.
    ''' </summary>
    Public blnShown As Boolean

    Public strTag As String
    ''' <summary>
    ''' Holds the NumericUpDown that last opened the calculator, so newSSNum_Change knows which
    ''' control gets the result.
    ''' </summary>
    Private NumUD As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Set to True by ValueChanged and reset to False on key-up or mouse-up. A double-click is
    ''' ignored while it is True.
    ''' </summary>
    Private blnNumUD As Boolean

    Public ControlArray() As Control_Parameter
    ''' <summary>
    ''' ReDim Preserve to upper bound intInd makes the array intInd + 1 long and keeps existing
    ''' entries. For example, ReDim(4) after entries 0 to 2 keeps those entries and adds slots 3 and
    ''' 4.
    ''' </summary>
    Public Sub ControlArray_ReDim(ByVal intInd As Short)
        ReDim Preserve ControlArray(intInd)
    End Sub
    Public Sub ControlArray_Set(ByVal intInd As Short, ByRef CP As Control_Parameter)
        ControlArray(intInd) = CP
    End Sub
    Public Sub ControlArray_Get(ByVal intInd As Short, ByRef CP As Control_Parameter)
        CP = ControlArray(intInd)
    End Sub
    Public Function ControlArray_Count() As Integer
        Dim n As Integer
        ' Returns the array length, which is the highest index plus one.
        n = ControlArray.Count
        Return (n)
    End Function

    Public TabPageArray() As TabPage_Parameter
    ''' <summary>
    ''' Works the same way as ControlArray_ReDim: upper bound intInd, existing entries kept.
    ''' </summary>
    Public Sub TabPageArray_ReDim(ByVal intInd As Short)
        ReDim Preserve TabPageArray(intInd)
    End Sub
    Public Sub TabPageArray_Set(ByVal intInd As Short, ByRef TP As TabPage_Parameter)
        TabPageArray(intInd) = TP
    End Sub
    Public Sub TabPageArray_Get(ByVal intInd As Short, ByRef TP As TabPage_Parameter)
        TP = TabPageArray(intInd)
    End Sub
    Public Function TabPageArray_Count() As Integer
        Dim n As Integer
        n = TabPageArray.Count
        Return (n)
    End Function

    Public Sub newCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        Dim CP As Control_Parameter

        intInd = sender.tag
        If blnShown Then
            ' A negative tag marks a check box that enables a NumericUpDown. The tag encodes the
            ' index as -(index + 1), so tag -1 gives index 0 and tag -4 gives index 3.
            If intInd < 0 Then
                intInd = Math.Abs(intInd + 1)
                ControlArray_Get(intInd, CP)
                ' The paired NumericUpDown is found on the tab stored in ControlArray, under the
                ' name prefix & index.
                With CType(Me.TabControl2.TabPages(CP.intTab).Controls(CP.strCon & intInd), NumericUpDown)
                    .Enabled = sender.Checked
                    If sender.Checked = True Then
                        Change(Me, intInd, .Value)
                    Else
                        ' Unchecking reports Nothing instead of the spinner's value.
                        Change(Me, intInd, Nothing)
                    End If
                End With

            Else
                Dim sc01 As CheckItem
                sc01.Checked = sender.Checked
                ' The characters from position 8 of the name are parsed as an integer, and the tag
                ' is subtracted from it. A suffix of 12 with tag 10 gives Number 2.
                sc01.Number = CInt(sender.name.SubString(8)) - intInd
                Change(Me, intInd, sc01)

            End If
        End If
    End Sub
    Public Sub newCheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        Dim intTab As Short
        Dim strCon As String
        Dim strFil As String

        ' The tag is stored on TabControl2 before any branch, so it is recorded for every button
        ' type.
        TabControl2.Tag = sender.Tag

        intInd = sender.tag
        intTab = ControlArray(intInd).intTab
        strCon = ControlArray(intInd).strCon
        Select Case strCon
            Case "imtext_command"
                Exit Sub
            Case "imtext_multi_command"
                Exit Sub
            Case "ole_command"

        End Select
    End Sub
    Public Sub newComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        Dim intTab As Short
        Dim obj As Object
        Dim strCon As String
        Dim combo1 As ComboBox

        intInd = sender.tag
        intTab = ControlArray(intInd).intTab
        strCon = ControlArray(intInd).strCon
        Select Case strCon
            Case "datacombo"
                ' Only for "datacombo" is the value read from the control's accessibility object,
                ' not from its text.
                combo1 = Me.TabControl2.TabPages(intTab).Controls(ControlArray(intInd).strCon & intInd)
                obj = combo1.AccessibilityObject.Value
            Case Else
                obj = sender.text
        End Select
        If blnShown Then
            Change(Me, intInd, obj)
        End If
    End Sub
    Public Sub newComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        Dim sc01 As ComboItem
        intInd = sender.tag

        ' SelectedIndex is -1 when the selection is cleared, and returning here avoids indexing
        ' Items with -1.
        If sender.SelectedIndex < 0 Then Exit Sub
        ' Each item is expected to be a ComboItem, and its Number is what gets reported, not the
        ' displayed text.
        sc01 = sender.Items(sender.SelectedIndex)

        If blnShown Then
            Change(Me, intInd, sc01.Number)
        End If
    End Sub
    Public Sub newComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        intInd = sender.tag
        If blnShown Then
            Change(Me, intInd, sender.Text)
        End If
    End Sub
    Public Sub newDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        intInd = sender.tag

        If blnShown Then
            ' Wareki runs before Change, and it runs for both checked and unchecked pickers.
            Wareki(Me, sender)
            If sender.checked = True Then
                Change(Me, intInd, sender.value)
            Else
                Change(Me, intInd, Nothing)
            End If
        End If
    End Sub
    Public Sub newMaskedTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newMaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        intInd = sender.tag

        If blnShown Then
            Change(Me, intInd, sender.text)
        End If
    End Sub
    Public Sub newNumericUpDown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newNumericUpDown_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skips the calculator when the value has changed since the last key or mouse release.
        If blnNumUD Then Exit Sub
        NumUD = sender
        Load_Calc(Me, sender)
    End Sub
    Public Sub newNumericUpDown_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        blnNumUD = False

        ' F4 opens the calculator without checking blnNumUD.
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub
    Public Sub newNumericUpDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        blnNumUD = False
    End Sub
    Public Sub newNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        intInd = sender.tag

        If blnShown Then
            Change(Me, intInd, sender.value)
        End If
        ' Set after every value change, even before the form is shown.
        blnNumUD = True
    End Sub
    Public Sub newTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intInd As Integer
        intInd = sender.tag

        If blnShown Then
            Change(Me, intInd, sender.text)
        End If
    End Sub
    Public Sub newLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strFil As String

        Dim intInd As Integer
        intInd = sender.tag
        ' The file name comes from the label's index, so index 3 gives temp3.xls.
        strFil = "temp" & intInd & ".xls"
        If OLE_File(Me, strFil, sender.Visible) Then
            ' The label is hidden only when OLE_File returns True, and then OLE_Edit runs for the
            ' same index.
            sender.Visible = False
            OLE_Edit(Me, intInd)
        End If
    End Sub
    Public Sub newLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim intInd As Integer
        intInd = sender.tag

        Select Case e.Button
            Case MouseButtons.Left
            Case MouseButtons.Right
                Me.intInd = intInd

                ' actFrm is pointed at this form before K000_FJMnu is called.
                N100F.actFrm = Me
                K000_FJMnu(Me)
        End Select
    End Sub
    Private Sub Sheet_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Sheet0.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
                Me.TabControl2.Focus()
            Case MouseButtons.Right
                ' A right-click is hit-tested against each panel named "ole_panel" followed by its
                ' own Tag. Both edges are inclusive, so a panel at Left 10 with Width 50 matches X
                ' from 10 to 60. If panels overlap, the menu steps run once for each panel that
                ' matches.
                For Each ctl As Control In sender.Controls
                    If TypeOf ctl Is Panel Then
                        If ctl.Name = "ole_panel" & ctl.Tag Then
                            If e.X >= ctl.Left And e.X <= ctl.Left + ctl.Width Then
                                If e.Y >= ctl.Top And e.Y <= ctl.Top + ctl.Height Then
                                    Me.intInd = CInt(ctl.Tag)

                                    N100F.actFrm = Me
                                    K000_FJMnu(Me)

                                    N100F.p09.Show(sender, e.X, e.Y)

                                End If
                            End If
                        End If
                    End If
                Next
        End Select
    End Sub
    Public Sub Sheet_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Sheet0.MouseDoubleClick
        Dim intInd As Integer
        ' Uses the same inclusive hit test as the right-click, and runs OLE_Edit for every
        ' matching panel.
        For Each ctl As Control In sender.Controls
            If TypeOf ctl Is Panel Then
                If ctl.Name = "ole_panel" & ctl.Tag Then
                    If e.X >= ctl.Left And e.X <= ctl.Left + ctl.Width Then
                        If e.Y >= ctl.Top And e.Y <= ctl.Top + ctl.Height Then
                            intInd = ctl.Tag
                            OLE_Edit(Me, intInd)
                        End If
                    End If
                End If
            End If
        Next

    End Sub
    Private Sub H100F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only in the Normal state, so a maximized or minimized window does not
        ' overwrite the saved normal size. The window state itself is always saved.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.H100F_Location = Me.Location
            My.Settings.H100F_Size = Me.Size
        End If
        My.Settings.H100F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub
    Private Sub H100F_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A True result from H100Fun cancels the close and keeps the form open.
        e.Cancel = H100Fun(Me)
    End Sub
    Private Sub H100F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.H100F_WindowState = FormWindowState.Normal Then
            ' A Point compared with Nothing equals its default (0, 0), so a saved location of
            ' exactly (0, 0) counts as unsaved. Placement is restored only if Screen_Check accepts
            ' the saved point.
            If My.Settings.H100F_Location = Nothing Then
            Else
                If Screen_Check(My.Settings.H100F_Location.X, My.Settings.H100F_Location.Y) Then
                    Me.Location = My.Settings.H100F_Location
                    Me.Size = My.Settings.H100F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.H100F_WindowState

        ' These defaults mean that closing from the title bar reads as a cancel with no change.
        ' Only the OK button sets intCancel to 0 and intChange to -1.
        intCancel = -1
        intChange = 0
    End Sub
    Private Sub H100F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        blnShown = True
    End Sub
    Private Sub Command_Renamed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Integer = Command_Renamed.GetIndex(sender)
        Select Case Index
            Case 0 ' OK
                intCancel = 0
                intChange = -1
                Me.Close()
            Case 1 ' キャンセル
                intCancel = -1
                Me.Close()

        End Select
    End Sub
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        ' Copies the value of the sender's first sheet, cell (0, 0), into the remembered
        ' NumericUpDown, then detaches the sender from that control's children.
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub
    Private Sub TabControl2_MouseWheel(sender As Object, e As MouseEventArgs) Handles TabControl2.MouseWheel
        ' Scrolls only the tab page that is currently selected.
        With sender.TabPages(sender.SelectedIndex)
            ' The AutoScrollPosition getter returns negative offsets, but the setter takes
            ' positive ones, so X and Y are negated first. For example, scrolled 100 with wheel delta 120
            ' gives 100 - 120 = -20, which is clamped to the top. Delta -120 gives 220.
            .AutoScrollPosition = New System.Drawing.Point(-.AutoScrollPosition.X, -.AutoScrollPosition.Y - e.Delta)
        End With
    End Sub
End Class
