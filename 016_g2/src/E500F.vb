' Runs a form that shows dynamically built input controls on the tab pages of TabControl2 and
' hosts an Excel automation session for the same document. Each control's Tag is an index into
' ControlArray, and its event handler sends the new value to Change with that index. TabPageArray
' holds per-page parameters used when framer controls on the pages are reopened. Edits are
' reported only after Shown sets blnShown. blnClose, set during FormClosing, decides whether Excel
' may close a workbook, and FormClosed saves the window placement, then closes and releases the
' Excel objects in order.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Math
Partial Friend Class E500F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Excel instance whose SheetChange and WorkbookBeforeClose handlers below mark edits and
    ''' guard closing; FormClosed quits it and sets it to Nothing.
    ''' </summary>
    Public WithEvents tAppExcel As Microsoft.Office.Interop.Excel.Application
    Public WithEvents tButton1 As Microsoft.Office.Core.CommandBarButton
    Public WithEvents tButton2 As Microsoft.Office.Core.CommandBarButton

    ''' <summary>
    ''' Late-bound workbook references; FormClosed closes tBookExcel and then tBooksExcel, releasing
    ''' each with MRComObject.
    ''' </summary>
    Public tBooksExcel As Object
    Public tBookExcel As Object
    Public cAppExcel As Object
    Public cBooksExcel As Object
    Public cBookExcel As Object
    Public cSheetExcel As Object
    Public wAppExcel As Object
    Public wBooksExcel As Object
    Public wBookExcel As Object
    Public wSheetExcel As Object

    ''' <summary>
    ''' 帳票取消し
    ''' </summary>
    ''' <remarks></remarks>
    Public intCancel As Short
    ''' <summary>
    ''' セル変更
    ''' </summary>
    ''' <remarks></remarks>
    Public intChange As Short
    Public frm As E000F
    Public frmE900 As E900F
    ''' <summary>
    ''' 見出し区分
    ''' </summary>
    ''' <remarks></remarks>
    Public intID As Integer
    ''' <summary>
    ''' 呼び出したツール
    ''' </summary>
    ''' <remarks></remarks>
    Public intTool As Short
    Public intMode As Short
    ''' <summary>
    ''' lngUID and lngMID go to Change_End on every Excel sheet edit;
    ''' TabControl1_SelectedIndexChanged replaces lngMID with the current page's TabPage_Parameter
    ''' value.
    ''' </summary>
    Public lngUID As Integer
    Public lngMID As Integer
    Public intTyp As Short
    Public intChk As Short
    Public strNam As String

    ''' <summary>
    ''' 部位番号
    ''' </summary>
    ''' <remarks></remarks>
    Public intInd As Short
    ''' <summary>
    ''' 部位が表示
    ''' </summary>
    ''' <remarks></remarks>
    Public blnShown As Boolean
    ''' <summary>
    ''' フォームを閉じる場合
    ''' </summary>
    ''' <remarks></remarks>
    Public blnClose As Boolean

    ''' <summary>
    ''' ファイル名
    ''' </summary>
    ''' <remarks></remarks>
    Public strFile As String

    ''' <summary>
    ''' 数字
    ''' </summary>
    ''' <remarks></remarks>
    Dim NumUD As NumericUpDown

    ''' <summary>
    ''' 数字
    ''' </summary>
    ''' <remarks></remarks>
    Dim blnNumUD As Boolean

#Region "帳票"
    ''' <summary>
    ''' コントロール
    ''' </summary>
    ''' <remarks></remarks>
    Public ControlArray() As ModuB.Control_Parameter
#Region "ControlArray"

    ''' <summary>
    ''' ReDim Preserve sets the upper bound, not the length, and keeps existing entries:
    ''' ControlArray_ReDim(4) gives slots 0 to 4, so ControlArray_Count returns 5.
    ''' </summary>
    Public Sub ControlArray_ReDim(ByVal intInd As Short)
        ReDim Preserve ControlArray(intInd)
    End Sub

    ''' <summary>
    ''' The index must already exist through ControlArray_ReDim, or the assignment throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Sub ControlArray_Set(ByVal intInd As Short, ByRef CP As ModuB.Control_Parameter)
        ControlArray(intInd) = CP
    End Sub

    ''' <summary>
    ''' Returns the entry through the ByRef parameter instead of a return value; the same bound rule
    ''' applies.
    ''' </summary>
    Public Sub ControlArray_Get(ByVal intInd As Short, ByRef CP As ModuB.Control_Parameter)
        CP = ControlArray(intInd)
    End Sub

    ''' <summary>
    ''' Count is upper bound plus one, and it needs ControlArray_ReDim to have run first so the
    ''' array exists.
    ''' </summary>
    Public Function ControlArray_Count() As Integer
        ControlArray_Count = ControlArray.Count
    End Function

#End Region

    ''' <summary>
    ''' TabPage
    ''' </summary>
    ''' <remarks></remarks>
    Public TabPageArray() As ModuB.TabPage_Parameter
#Region "TabPageArray"

    ''' <summary>
    ''' Works like ControlArray_ReDim: the argument is the new upper bound, and entries already
    ''' stored are kept.
    ''' </summary>
    Public Sub TabPageArray_ReDim(ByVal intInd As Short)
        ReDim Preserve TabPageArray(intInd)
    End Sub

    Public Sub TabPageArray_Set(ByVal intInd As Short, ByRef TP As ModuB.TabPage_Parameter)
        TabPageArray(intInd) = TP
    End Sub

    Public Sub TabPageArray_Get(ByVal intInd As Short, ByRef TP As ModuB.TabPage_Parameter)
        TP = TabPageArray(intInd)
    End Sub

    ''' <summary>
    ''' The framer loops in FormClosing and TabControl2_SelectedIndexChanged go from 0 to this count
    ''' minus 2, so the last entry is left out: a count of 3 visits pages 0 and 1.
    ''' </summary>
    Public Function TabPageArray_Count() As Integer
        TabPageArray_Count = TabPageArray.Count
    End Function

#End Region
#End Region

    ''' <summary>
    ''' Passes the five menu values by reference to E500Mnu with this form, so E500Mnu can change
    ''' the caller's variables.
    ''' </summary>
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        E500Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub

    ''' <summary>
    ''' A negative Tag marks a check box that enables a paired NumericUpDown. For example, Tag -4
    ''' gives Abs(-4 + 1) = 3, and the handler finds the control named strCon &amp; "3" on page
    ''' intTab. A positive Tag reports a CheckItem whose Number is the numeric name suffix from the
    ''' ninth character on, minus the Tag: suffix "12" with Tag 10 gives 2.
    ''' </summary>
    Public Sub newCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        If blnShown Then
            If Ind < 0 Then
                Ind = Math.Abs(Ind + 1)
                Dim CP As ModuB.Control_Parameter
                ControlArray_Get(Ind, CP)
                Dim newControl As NumericUpDown = TabControl2.TabPages.Item(CP.intTab).Controls.Item(CP.strCon & CStr(Ind))
                newControl.Enabled = sender.Checked
                If sender.Checked = True Then
                    ' A checked box sends the paired control's current value; an unchecked box
                    ' sends Nothing to clear the value.
                    Call Change(Me, Ind, newControl.Value)
                Else
                    Call Change(Me, Ind, Nothing)
                End If
                newControl = Nothing
            Else
                Dim ci As CheckItem
                ci.Checked = sender.Checked
                ci.Number = CInt(sender.name.SubString(8)) - Ind
                Call Change(Me, Ind, ci)
            End If
        End If
    End Sub

    Public Sub newCheckBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    ''' <summary>
    ''' Stores the pressed button's index in TabControl2.Tag, then acts on the control kind.
    ''' "command" sets ComboBox0 on an open E900F to index 1. The three other kinds call Master_Get
    ''' for this index and then check RadioButtonArray(1) there. If no E900F is open, the search
    ''' does nothing.
    ''' </summary>
    Public Sub newButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TabControl2.Tag = sender.Tag
        Dim Ind As Integer = sender.tag
        Dim lngTab As Short = ControlArray(Ind).intTab
        Dim strCon As String = ControlArray(Ind).strCon
        If strCon = "command" Then
            For Each FmMd As Object In My.Application.OpenForms
                If FmMd.Name = "E900F" Then
                    FmMd.ComboBox0.SelectedIndex = 1
                    Exit For
                End If
            Next
        ElseIf strCon = "imtext_command" Then
            Call Master_Get(Me, 0, Ind, -1)
            For Each FmMd As Object In My.Application.OpenForms
                If FmMd.Name = "E900F" Then
                    FmMd.RadioButtonArray(1).Checked = True
                    Exit For
                End If
            Next
        ElseIf strCon = "imtext_multi_command" Then
            Call Master_Get(Me, 0, Ind, -1)
            For Each FmMd As Object In My.Application.OpenForms
                If FmMd.Name = "E900F" Then
                    FmMd.RadioButtonArray(1).Checked = True
                    Exit For
                End If
            Next
        ElseIf strCon = "ole_command" Then
            Call Master_Get(Me, 0, Ind, -1)
            For Each FmMd As Object In My.Application.OpenForms
                If FmMd.Name = "E900F" Then
                    FmMd.RadioButtonArray(1).Checked = True
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' For "datacombo" the value comes from the ComboBox's AccessibilityObject.Value, found by the
    ''' name strCon plus index on page lngTab; for other kinds it is the sender's Text.
    ''' </summary>
    Public Sub newComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        Dim lngTab As Short = ControlArray(Ind).intTab
        Dim strCon As String = ControlArray(Ind).strCon
        Dim strTxt As Object
        If strCon = "datacombo" Then
            Dim ComboID As ComboBox = TabControl2.TabPages.Item(lngTab).Controls.Item(ControlArray(Ind).strCon & CStr(Ind))
            strTxt = ComboID.AccessibilityObject.Value
            ComboID = Nothing
        Else
            strTxt = sender.text
        End If

        If blnShown Then
            Call Change(Me, Ind, strTxt)
        End If
    End Sub

    Public Sub newComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when the selection is cleared, so the handler returns before indexing
    ''' Items; the chosen item is read as a ComboItem and only its Number is sent.
    ''' </summary>
    Public Sub newComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        If sender.SelectedIndex < 0 Then Exit Sub
        Dim ci As ComboItem = sender.Items(sender.SelectedIndex)
        If blnShown Then
            Call Change(Me, Ind, ci.Number)
        End If
    End Sub

    ''' <summary>
    ''' Sends the displayed Text instead of an item number, so the same index can receive text from
    ''' this handler and a number from SelectedIndexChanged.
    ''' </summary>
    Public Sub newComboBox_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        If blnShown Then
            Call Change(Me, Ind, sender.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each time this form is activated, RadioButtonArray(0) is checked on an open E900F; the
    ''' button handlers above check RadioButtonArray(1) instead.
    ''' </summary>
    Private Sub E500F_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        For Each FmMd As Object In My.Application.OpenForms
            If FmMd.Name = "E900F" Then
                FmMd.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saved bounds are used only when the saved state is Normal. An empty saved location means
    ''' none was stored, and so does a location that Screen_Check rejects; in both cases the form
    ''' goes to 0,0 with the work area's height and its width minus 140, for example 1780x1040 on a
    ''' 1920x1040 work area. The saved WindowState is applied in every case.
    ''' </summary>
    Private Sub E500F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.E500F_WindowState = FormWindowState.Normal Then
            If My.Settings.E500F_Location = New System.Drawing.Point Then
                Me.Location = New System.Drawing.Point(0, 0)
                Me.Size = New Drawing.Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
            Else
                If Screen_Check(My.Settings.E500F_Location.X, My.Settings.E500F_Location.Y) Then
                    Me.Location = My.Settings.E500F_Location
                    Me.Size = My.Settings.E500F_Size
                Else
                    Me.Location = New System.Drawing.Point(0, 0)
                    Me.Size = New Drawing.Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
                End If
            End If
        End If
        Me.WindowState = My.Settings.E500F_WindowState

        ' Starts with no cancel and no change; intChange is set to -1 later by Excel sheet edits
        ' and by a confirmed width adjustment.
        intCancel = -1
        intChange = 0
    End Sub

    ''' <summary>
    ''' blnClose is set before E500Fun runs so that WorkbookBeforeClose allows any workbook closes
    ''' that happen meanwhile. E500Fun's result becomes the Cancel decision. If closing goes ahead,
    ''' the framer control on each sheet page is closed, and each failure is logged so the loop
    ''' moves on to the next page. If closing is cancelled, blnClose is cleared so Excel closes are
    ''' blocked again.
    ''' </summary>
    Private Sub E500F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        blnClose = True
        Cancel = E500Fun(Me)
        eventArgs.Cancel = Cancel
        If Cancel = False Then
            For lngSheet As Integer = 0 To TabPageArray_Count() - 2
                Dim newPanel As Panel = TabControl2.TabPages.Item(lngSheet).Controls.Item("Panel" & CStr(lngSheet))
                Try
                    Dim AX As AxDSOFramer.AxFramerControl = newPanel.Controls.Item("AxFramer" & CStr(lngSheet))
                    AX.Close()
                    AX = Nothing
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                End Try
                newPanel = Nothing
            Next
        Else
            blnClose = False
        End If
    End Sub

    ''' <summary>
    ''' Bounds are saved only in the Normal state, so maximized or minimized bounds never replace
    ''' the restore size, while the state itself is always saved.
    ''' </summary>
    Private Sub E500F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.E500F_Location = Me.Location
            My.Settings.E500F_Size = Me.Size
        End If
        My.Settings.E500F_WindowState = Me.WindowState
        My.Settings.Save()
        If Not tBooksExcel Is Nothing Then
            Try
                ' Alerts are turned off before any Close call so closing does not wait on an Excel
                ' prompt.
                tBooksExcel.Application.DisplayAlerts = False
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally
            End Try
        End If
        If Not Me.tAppExcel Is Nothing Then
            Try
                Me.tAppExcel.ActiveWorkbook.Saved = False
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
            Finally
            End Try
        End If
        If Not tBookExcel Is Nothing Then
            Try
                tBookExcel.Close()
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                ' Release happens in Finally, so the reference is released even when Close throws;
                ' the log codes 1 to 5 tell the teardown steps apart.
                MRComObject(tBookExcel)
            End Try
        End If
        If Not tBooksExcel Is Nothing Then
            Try
                tBooksExcel.Close()
            Catch ex As Exception
                Log(4, ex.Message, EventLogEntryType.Error)
            Finally
                MRComObject(tBooksExcel)
            End Try
        End If
        If Not Me.tAppExcel Is Nothing Then
            Try
                ' E900DelBtn and Template_Close_Object run before Quit while the application
                ' object is still usable; MRComID(intID) runs in Finally whether or not these
                ' steps fail.
                Call E900DelBtn(Me)
                Call Template_Close_Object(Me.tAppExcel)
                Me.tAppExcel.Quit()
                Me.tAppExcel = Nothing
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
            Finally
                MRComID(intID)
            End Try
        End If
    End Sub

    Public Sub newDateTimePicker_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    ''' <summary>
    ''' Wareki is called with the picker before the value is reported. An unchecked picker, which
    ''' shows a check box, sends Nothing instead of its date.
    ''' </summary>
    Public Sub newDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        If blnShown Then
            Call Wareki(Me, sender)
            If sender.checked = True Then
                Call Change(Me, Ind, sender.value)
            Else
                Call Change(Me, Ind, Nothing)
            End If
        End If
    End Sub

    Public Sub newMaskedTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    Public Sub newMaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        If blnShown Then
            Call Change(Me, Ind, sender.text)
        End If
    End Sub

    Public Sub newNumericUpDown_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    ''' <summary>
    ''' The calculator is opened on double-click only while blnNumUD is False. ValueChanged sets it
    ''' True, and KeyUp and MouseUp clear it. NumUD keeps the control so newSSNum_Change can write
    ''' the result back.
    ''' </summary>
    Public Sub newNumericUpDown_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not blnNumUD Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub

    ''' <summary>
    ''' F4 opens the calculator whatever blnNumUD holds, after first clearing the flag.
    ''' </summary>
    Public Sub newNumericUpDown_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        blnNumUD = False
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub

    Public Sub newNumericUpDown_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        blnNumUD = False
    End Sub

    Public Sub newNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        If blnShown Then
            Call Change(Me, Ind, sender.value)
        End If
        blnNumUD = True
    End Sub

    Public Sub newTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    Public Sub newTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        If blnShown Then
            Call Change(Me, Ind, sender.text)
        End If
    End Sub

#Region "OLE"

    Public Sub newLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    ''' <summary>
    ''' Builds a temporary name from the index, for example index 5 gives "temp5.xls". The local
    ''' strFile hides the form field of the same name, so the field stays unchanged. When OLE_File
    ''' returns True the label is hidden and OLE_Edit is called; its result does not change anything
    ''' here.
    ''' </summary>
    Public Sub newLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Ind As Integer = sender.tag
        Dim strFile As String = "temp" & CStr(Ind) & ".xls"
        Dim blnMode As Boolean = OLE_File(Me, strFile, sender.Visible)
        If blnMode Then
            sender.Visible = False
            If OLE_Edit(Me, Ind) Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the right button acts: it records the index in intInd and hands this form to N100F
    ''' before K000_FJMnu builds the menu. The left button does nothing.
    ''' </summary>
    Public Sub newLabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Ind As Integer = sender.tag
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
            Case System.Windows.Forms.MouseButtons.Right
                intInd = Ind
                N100F.actFrm = Me
                K000_FJMnu(Me)
        End Select
    End Sub

    ''' <summary>
    ''' Right-click hit-tests child panels whose name is "ole_panel" plus their own Tag. The bounds
    ''' are inclusive, so a panel at Left 100 with Width 50 matches X from 100 to 150. For each
    ''' matching panel the menu is prepared and N100F.p09 is shown at the click point.
    ''' </summary>
    Public Sub Sheet_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                TabControl2.Focus()
            Case System.Windows.Forms.MouseButtons.Right
                For Each newControl As Control In sender.Controls
                    If TypeOf newControl Is Panel AndAlso newControl.Name = "ole_panel" & CStr(newControl.Tag) AndAlso e.X >= newControl.Left And e.X <= newControl.Left + newControl.Width AndAlso e.Y >= newControl.Top And e.Y <= newControl.Top + newControl.Height Then
                        'ole panel上でマウスのクリック Andマウスがツールストリップメニュー表示範囲内の場合
                        intInd = CInt(newControl.Tag)
                        N100F.actFrm = Me
                        K000_FJMnu(Me)
                        N100F.p09.Show(sender, e.X, e.Y)

                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' When TabControl1.Tag is True, the double-click is passed to E900F as a click on
    ''' Command_Renamed item 37. Otherwise OLE_Edit runs for every OLE panel under the pointer,
    ''' using the same hit test as Sheet_MouseDown.
    ''' </summary>
    Public Sub Sheet_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDoubleClick
        If TabControl1.Tag = True Then
            For Each FmMd As Object In My.Application.OpenForms
                If FmMd.Name = "E900F" Then
                    FmMd.Command_Renamed_Click(FmMd.Command_Renamed.Item(37), New System.EventArgs)
                    Exit For
                End If
            Next
        Else
            For Each newControl As Control In sender.Controls
                If TypeOf newControl Is Panel AndAlso newControl.Name = "ole_panel" & CStr(newControl.Tag) AndAlso e.X >= newControl.Left And e.X <= newControl.Left + newControl.Width AndAlso e.Y >= newControl.Top And e.Y <= newControl.Top + newControl.Height Then
                    'ole panel上でマウスのダブルクリック
                    Dim lngInd As Integer = newControl.Tag
                    If OLE_Edit(Me, lngInd) Then

                    End If
                End If
            Next
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Selecting the first TabControl1 page reloads the framer on the current TabControl2 page. The
    ''' page's TabPage_Parameter supplies lngMID and the file name, which is joined to the temp
    ''' path, Manufacturer and ProductName. The file is opened with True as the second argument and
    ''' the Excel.Sheet ProgID.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If sender.SelectedIndex = 0 Then
            Dim lngSheet As Short
            Dim lngInd As Integer = TabControl2.SelectedIndex
            Dim TP As TabPage_Parameter
            Call TabPageArray_Get(lngInd, TP)
            lngMID = TP.lngMID
            lngSheet = TP.intSheet
            Dim newPanel As Panel = TabControl2.TabPages.Item(lngInd).Controls.Item("Panel" & CStr(lngInd))
            Dim AX As AxDSOFramer.AxFramerControl = newPanel.Controls.Item("AxFramer" & CStr(lngInd))
            AX.Close()
            AX.Open(Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & TP.strFile, True, "Excel.Sheet", "", "")
            AX = Nothing
            newPanel = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Scrolls the selected tab page rather than the tab control itself.
    ''' </summary>
    Private Sub TabControl2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl2.MouseWheel
        With sender.TabPages(sender.SelectedIndex)
            ' AutoScrollPosition reads back negative but must be set positive, so the X and Y values
            ' are negated. For example, scrolled 300 down (Y = -300) with a wheel step of Delta = -120
            ' gives 300 + 120 = 420.
            .AutoScrollPosition = New Point(-.AutoScrollPosition.X, -.AutoScrollPosition.Y - e.Delta)
        End With
    End Sub

    ''' <summary>
    ''' Every sheet page's framer, up to the count minus 2, is closed before the new page is
    ''' prepared. E900TmpCha is used when the selected page scrolls and E900Tmp when it does not.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        For lngSheet As Integer = 0 To TabPageArray_Count() - 2
            Dim newPanel As Panel = sender.TabPages(lngSheet).Controls("Panel" & CStr(lngSheet))
            Dim AX As AxDSOFramer.AxFramerControl = newPanel.Controls.Item("AxFramer" & CStr(lngSheet))
            AX.Close()
            AX = Nothing
            newPanel = Nothing
        Next
        Dim newTabPage As Object = sender.TabPages(sender.SelectedIndex)
        If newTabPage.AutoScroll = True Then
            Call E900TmpCha(Me)
        Else
            Call E900Tmp(Me)
        End If
        newTabPage = Nothing
    End Sub

    ''' <summary>
    ''' Blocks Excel from closing a workbook unless FormClosing has set blnClose.
    ''' </summary>
    Private Sub tAppExcel_WorkbookBeforeClose(ByVal Wb As Object, ByRef Cancel As Boolean)
        If blnClose = False Then
            Cancel = True
        End If


    End Sub

    ''' <summary>
    ''' Any edit in an Excel sheet marks the form changed with -1 and reports it through Change_End
    ''' with the calling tool and both identifiers.
    ''' </summary>
    Private Sub tAppExcel_SheetChange(ByVal Sh As Object, ByVal Target As Microsoft.Office.Interop.Excel.Range)
        intChange = -1
        Change_End(Me, intTool, lngUID, lngMID)
    End Sub

    ''' <summary>
    ''' Screen updating is off while the Q000F dialog runs in "E900" mode with this form as owner.
    ''' On OK the active workbook is flagged as saved, saved, and the form is marked changed; the
    ''' progress bar is reset on both paths.
    ''' </summary>
    Private Sub tButton_Click(ByVal Ctrl As Microsoft.Office.Core.CommandBarButton, ByRef CancelDefault As Boolean)
        tAppExcel.ScreenUpdating = False
        Call PBar(-1, 3, Me.Text & " 幅調整中")
        Call PBar(4, 0, "")

        Dim newForm As Q000F = New Q000F
        newForm.Text = Me.Text & " 幅調整中"
        newForm.strMode = "E900"
        newForm.frm = Me
        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call PBar(4, 0, "")
            tAppExcel.ActiveWorkbook.Saved = True
            tAppExcel.ActiveWorkbook.Save()
            intChange = -1
        End If
        Call PBar(4, 0, "")
        Call PBar(1, 0, "")

        tAppExcel.ScreenUpdating = True
    End Sub

    ''' <summary>
    ''' From here on the control handlers report edits; values set while the form was being built
    ''' were ignored because blnShown was False.
    ''' </summary>
    Private Sub E500F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        blnShown = True
    End Sub

    ''' <summary>
    ''' Copies cell 0,0 of the first sheet into the NumericUpDown remembered by the calculator
    ''' handlers, then removes the sender from that control's children, where it was hosted.
    ''' </summary>
    Public Sub newSSNum_Change(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub

End Class
