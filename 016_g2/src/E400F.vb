' Hosts a generated data-entry screen whose controls are created at run time, each carrying in its
' Tag an index into ControlArray. Their event handlers pass the new value and that index to
' Change, but only after Shown has set blnShown, so values written while the screen is built are
' not reported. TabPageArray and GridArray hold per-tab and per-grid-column parameters through the
' ReDim/Set/Get/Count helpers. The first TabControl1 tab shows a sheet in an AxFramer control on
' each TabControl2 page. The other TabControl1 tabs are matched to open E310F/E410F forms through
' their intTab, and switching tabs shows or hides E900F's command buttons to match. On closing,
' E400Fun may veto the close; otherwise the framers and the E310F/E410F forms are closed, window
' placement is saved, and the Excel COM objects are released.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Xml.XPath
Friend Class E400F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tAppExcel_ and tButton_ handlers further down have no Handles clause, so declaring these
    ''' fields WithEvents does not connect those handlers; they run only if they are attached with
    ''' AddHandler.
    ''' </summary>
    Public WithEvents tAppExcel As Microsoft.Office.Interop.Excel.Application
    Public WithEvents tButton1 As Microsoft.Office.Core.CommandBarButton
    Public WithEvents tButton2 As Microsoft.Office.Core.CommandBarButton

    ''' <summary>
    ''' Late-bound (Object) Excel references. FormClosed closes and releases tBookExcel and
    ''' tBooksExcel, and suppresses alerts through tBooksExcel, whenever they are not Nothing.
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
	''' Short flags that receive Boolean True, which converts to -1 under Option Strict Off; Load
	''' sets intCancel to -1 and intChange to 0, and SheetChange and tButton_Click set intChange to
	''' -1.
	''' </summary>
	Public intCancel As Short
	Public intChange As Short
	Public frm As E000F
	Public frmE900 As E900F
	Public intID As Integer
	Public intTool As Short
	Public intMode As Short
	Public lngUID As Integer
	Public lngMID As Integer
	Public intTyp As Short
	Public intChk As Short
	Public strNam As String
	Public intInd As Short
	''' <summary>
	''' Stays False until the Shown event, so every value handler skips Change while the form is
	''' being filled during load.
	''' </summary>
	Public blnShown As Boolean
    ''' <summary>
    ''' Set before E400Fun runs in FormClosing, because WorkbookBeforeClose cancels any workbook
    ''' close while this is False. It is reset to False when the close is vetoed.
    ''' </summary>
    Public blnClose As Boolean  'クローズ指示
    Public strFile As String
    ''' <summary>
    ''' NumUD remembers which up-down a calculator was opened for, so newSSNum_Change can write the
    ''' result back. ValueChanged sets blnNumUD, and KeyUp and MouseUp clear it. A double click
    ''' opens the calculator only if no value change has happened since the last key or mouse
    ''' release.
    ''' </summary>
    Dim NumUD As NumericUpDown
    Private blnNumUD As Boolean

    Public ControlArray() As Control_Parameter
    Public TabPageArray() As TabPage_Parameter
    Public GridArray() As Grid_Parameter

    ''' <summary>
    ''' ReDim Preserve treats intInd as the new upper bound and keeps existing entries; for example,
    ''' intInd 4 gives five slots, 0 to 4.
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
    ''' <summary>
    ''' Count is the LINQ extension, so calling it before the first ReDim, while the array is
    ''' Nothing, throws ArgumentNullException rather than returning 0.
    ''' </summary>
    Public Function ControlArray_Count() As Integer
        ControlArray_Count = ControlArray.Count
    End Function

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
        TabPageArray_Count = TabPageArray.Count
    End Function

    ''' <summary>
    ''' ReDim without Preserve discards every earlier grid entry and gives only entry intInd a
    ''' Column array, with intColumn+1 slots. Use GridArray_ReDim to add grids after the first.
    ''' </summary>
    Public Sub GridArray_Dim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim GridArray(intInd)
        ReDim GridArray(intInd).Column(intColumn)
    End Sub
    ''' <summary>
    ''' Both arrays are grown with Preserve, so earlier grids and the existing columns of entry
    ''' intInd survive; intInd and intColumn are upper bounds, not counts.
    ''' </summary>
    Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim Preserve GridArray(intInd)
        ReDim Preserve GridArray(intInd).Column(intColumn)
    End Sub
    Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GridArray(intInd).Column(intColumn) = GCP
    End Sub
    Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GCP = GridArray(intInd).Column(intColumn)
    End Sub
    Public Function GridArray_Count() As Integer
        GridArray_Count = GridArray.Count
    End Function
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        GridArray_Column_Count = GridArray(intInd).Column.Count
    End Function


    ''' <summary>
    ''' The parentheses around Me make VB pass a temporary copy of the reference, so E400Mnu cannot
    ''' replace this form's reference even if its parameter is ByRef.
    ''' </summary>
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short,
                    ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        E400Mnu((Me), mn0, mn1, mn2, mn3, mn4)
    End Sub
    ''' <summary>
    ''' The sign of the sender's Tag selects between two kinds of checkbox. A negative tag marks a
    ''' checkbox that guards a NumericUpDown, and Abs(tag+1) recovers its ControlArray index: tag -1
    ''' gives 0, tag -4 gives 3. A tag of zero or more marks one item of a multi-check field, and
    ''' that tag is its ControlArray index.
    ''' </summary>
    Public Sub newCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer
        Dim CP As Control_Parameter
        Dim YPC As System.Windows.Forms.NumericUpDown
        Dim CBX As CheckItem

        Index = sender.tag

        If blnShown = True Then
            If Index < 0 Then
                Index = System.Math.Abs(Index + 1)
                CP = Nothing
                ControlArray_Get(Index, CP)
                ' The guarded control is found by name, strCon followed by the decoded index, on
                ' the TabControl2 page named by intTab. The assignment requires it to be a
                ' NumericUpDown.
                YPC = tabcontrol2.TabPages(CP.intTab).Controls.Item(CP.strCon & Index)
                YPC.Enabled = sender.Checked
                ' When the box is unchecked, the up-down is disabled and Nothing is reported
                ' instead of its value.
                If sender.Checked = True Then
                    Change(Me, Index, YPC.Value)
                Else
                    Change(Me, Index, Nothing)
                End If
                YPC = Nothing
            Else
                CBX.Checked = sender.Checked
                ' Number is the numeric text after the eighth character of the checkbox name,
                ' minus the tag. For example, a name ending in 12 after its first eight
                ' characters, with tag 10, gives item Number 2.
                CBX.Number = CInt(sender.name.SubString(8)) - Index
                Change(Me, Index, CBX)
            End If
        End If
    End Sub
    Public Sub newCheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    ''' <summary>
    ''' Acts on the button's ControlArray entry according to its strCon. "command" buttons move the
    ''' cursor to the matching grid column. The three *_command variants call Master_Get and then
    ''' select E900F's second radio button.
    ''' </summary>
    Public Sub newButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Records the clicked button's tag on TabControl2 before any other step runs.
        TabControl2.Tag = sender.Tag
        Dim Index As Integer
        Dim Inx As Integer
        Dim Inz As Short
        Dim GCP As GridColumn_Parameter
        Index = sender.tag
        GCP = Nothing
        Select Case ControlArray(Index).strCon
            Case "command"
                ' Column 0 of each grid identifies the grid: its bytKub, lngTbl and lngRec must
                ' all equal the button's. The search stops at the first grid that matches.
                For Inz = 0 To GridArray_Count() - 1
                    GridArray_Get(Inz, 0, GCP)
                    If GCP.bytKub = ControlArray(Index).bytKub And _
                        GCP.lngTbl = ControlArray(Index).lngTbl And _
                        GCP.lngRec = ControlArray(Index).lngRec Then
                        ' Grids come in pairs per TabControl1 tab, starting at tab 1. Grid Inz
                        ' lives on tab Inz\2+1: an even Inz is that form's FpSpread1 and an odd
                        ' Inz its FpSpread2. For example, Inz 3 means tab 2, FpSpread2. Selecting
                        ' the tab also fires TabControl1_SelectedIndexChanged.
                        TabControl1.SelectTab((Inz \ 2) + 1)
                        For Inx = 0 To GridArray_Column_Count(Inz) - 1
                            GridArray_Get(Inz, Inx, GCP)
                            ' The first column whose lngFie equals the button's lngFie becomes the
                            ' active cell column. The active row is kept, and this happens only on
                            ' the E310F/E410F form whose intTab is that tab.
                            If GCP.lngFie = ControlArray(Index).lngFie Then
                                For Each f In My.Application.OpenForms()
                                    Select Case f.Name
                                        Case "E310F", "E410F"
                                            If (Inz \ 2) + 1 = f.intTab Then
                                                Select Case Inz Mod 2
                                                    Case 0
                                                        f.FpSpread1.Sheets(0).SetActiveCell(f.FpSpread1.Sheets(0).ActiveRowIndex, Inx)

                                                    Case 1
                                                        f.FpSpread2.Sheets(0).SetActiveCell(f.FpSpread2.Sheets(0).ActiveRowIndex, Inx)
                                                End Select
                                                Exit For
                                            End If
                                    End Select
                                Next f
                                Exit For
                            End If
                        Next Inx
                        Exit For
                    End If
                Next Inz
            Case "imtext_command"
                Master_Get((Me), 0, Index, -1)
                For Each f In My.Application.OpenForms()
                    If f.Name = "E900F" Then
                        f.RadioButtonArray(1).Checked = True
                        Exit For
                    End If
                Next f
            Case "imtext_multi_command"
                Master_Get((Me), 0, Index, -1)
                For Each f In My.Application.OpenForms()
                    If f.Name = "E900F" Then
                        f.RadioButtonArray(1).Checked = True
                        Exit For
                    End If
                Next f
            Case "ole_command"
                Master_Get((Me), 0, Index, -1)
                For Each f In My.Application.OpenForms()
                    If f.Name = "E900F" Then
                        f.RadioButtonArray(1).Checked = True
                        Exit For
                    End If
                Next f
        End Select
    End Sub
    ''' <summary>
    ''' Datacombo controls are looked up again by name and read through their accessibility Value.
    ''' Every other combo reports its Text. The value is computed even before Shown, but Change is
    ''' called only afterwards.
    ''' </summary>
    Public Sub newComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer
        Dim IDX As Short
        Dim VAL As Object
        Dim DCB As System.Windows.Forms.ComboBox

        Index = sender.tag
        IDX = ControlArray(Index).intTab

        Select Case ControlArray(Index).strCon
            Case "datacombo"
                DCB = tabcontrol2.TabPages(IDX).Controls.Item(ControlArray(Index).strCon & Index)
                VAL = DCB.AccessibilityObject.Value
                DCB = Nothing
            Case Else
                VAL = sender.text
        End Select

        If blnShown = True Then
            Change(Me, Index, VAL)
        End If
    End Sub
    Public Sub newComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer
        Dim DCB As ComboItem

        Index = sender.tag
        ' SelectedIndex is -1 when nothing is selected, so the handler leaves before indexing
        ' Items. Otherwise the selected ComboItem's Number is reported, not its text.
        If sender.SelectedIndex < 0 Then Exit Sub
        DCB = sender.Items(sender.SelectedIndex)
        If blnShown = True Then
            Change(Me, Index, DCB.Number)
        End If
    End Sub
    Public Sub newComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Integer
        Dim VAL As Object
        Index = sender.tag
        If blnShown = True Then
            ' After Change returns, Text is assigned from VAL again, so the control shows VAL as
            ' it stands after the call. The text, masked-text and numeric handlers below do the
            ' same.
            VAL = sender.Text
            Change(Me, Index, VAL)
            sender.Text = VAL
        End If
    End Sub

    ''' <summary>
    ''' Activating this form selects E900F's first radio button, as WorkbookActivate does. The
    ''' button handler instead selects the second.
    ''' </summary>
    Private Sub E400F_Activated(eventSender As Object, eventArgs As EventArgs) Handles Me.Activated
        For Each f In My.Application.OpenForms()
            If f.Name = "E900F" Then
                f.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next f
    End Sub

    Private Sub E400F_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        ' Saved bounds are restored only when the saved state was Normal. Comparing the Point
        ' setting to Nothing compares it with (0,0), so a location saved exactly at the top-left
        ' corner also falls back to the default. The default size is the working area less 140
        ' pixels of width.
        If My.Settings.E400F_WindowState = FormWindowState.Normal Then
            If My.Settings.E400F_Location = Nothing Then
                'デフォルト値を使用
                Me.Location = New Point(0, 0)
                Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
            Else
                '前回値を使用
                If Screen_Check(My.Settings.E400F_Location.X, My.Settings.E400F_Location.Y) = True Then
                    Me.Location = My.Settings.E400F_Location
                    Me.Size = My.Settings.E400F_Size
                Else
                    '画面が外ならばデフォルト値を使用
                    Me.Location = New Point(0, 0)
                    Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
                End If
            End If
        End If
        ' The window state is applied after the bounds, so a maximized window still keeps the
        ' restored Normal bounds underneath.
        Me.WindowState = My.Settings.E400F_WindowState
        intCancel = True
        intChange = 0
    End Sub
    ''' <summary>
    ''' E400Fun's result becomes the Cancel flag. Only when it is False are the framers and the
    ''' dependent grid forms closed.
    ''' </summary>
    Private Sub E400F_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel

        blnClose = True
        Cancel = E400Fun(Me)
        eventArgs.Cancel = Cancel
        If Cancel = False Then
            ' Covers TabControl2 pages 0 to count-2, so the last TabPageArray entry gets no framer
            ' close; with four entries, pages 0 to 2 are closed. A failure on one page is logged
            ' and the loop goes on to the next page.
            For intInx As Integer = 0 To TabPageArray_Count() - 2
                With CType(TabControl2.TabPages(intInx).Controls("Panel" & intInx), Panel)
                    Try
                        With CType(.Controls("AxFramer" & intInx), AxDSOFramer.AxFramerControl)
                            .Close()
                        End With
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                    Finally

                    End Try
                End With
            Next intInx
            Dim blnExit As Boolean
            ' Closing a form changes OpenForms during enumeration, so each pass closes at most one
            ' E310F/E410F form and then rescans. The loop ends after a pass that finds none.
            ' Panel1 is set back to its own form as parent before that form closes.
            Do While blnExit = False
                blnExit = True
                For Each f In My.Application.OpenForms()
                    If f.Name = "E310F" Or f.Name = "E410F" Then
                        With f
                            .Panel1.Parent = f
                            .Close()
                            blnExit = False
                            Exit For
                        End With
                    End If
                Next f
            Loop
        Else
            blnClose = False
        End If
    End Sub
    ''' <summary>
    ''' Bounds are stored only in the Normal state, so maximized or minimized sizes never overwrite
    ''' the last normal placement; the state itself is always saved.
    ''' </summary>
    Private Sub E400F_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.E400F_Location = Me.Location
            My.Settings.E400F_Size = Me.Size
        End If
        My.Settings.E400F_WindowState = Me.WindowState
        My.Settings.Save()

        ' Each Excel step has its own Try, so one failure is logged, with codes 1 to 5 naming the
        ' step, and does not skip the later steps. The order is: suppress alerts, mark the active
        ' workbook unsaved, close the book, close the books, and then quit the application.
        If tBooksExcel Is Nothing = False Then
            Try
                tBooksExcel.Application.DisplayAlerts = False
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally

            End Try
        End If
        If tAppExcel Is Nothing = False Then
            Try
                tAppExcel.ActiveWorkbook.Saved = False
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
            Finally

            End Try
        End If
        If tBookExcel Is Nothing = False Then
            Try
                tBookExcel.Close()
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                ' Release happens in Finally, so the COM reference is freed even when Close
                ' throws.
                MRComObject(tBookExcel)
            End Try
        End If
        If tBooksExcel Is Nothing = False Then
            Try
                tBooksExcel.Close()
            Catch ex As Exception
                Log(4, ex.Message, EventLogEntryType.Error)
            Finally
                MRComObject(tBooksExcel)
            End Try
        End If
        If tAppExcel Is Nothing = False Then
            Try
                ' E900DelBtn and Template_Close_Object run while the application object is still
                ' live, before Quit. Parentheses again pass a copy, so the callee cannot clear the
                ' field.
                E900DelBtn(Me)
                Template_Close_Object((tAppExcel))
                tAppExcel.Quit()
                tAppExcel = Nothing
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
            Finally
                ' MRComID runs in Finally with this form's intID, even when quitting fails.
                MRComID(intID)
            End Try
        End If

    End Sub
    Public Sub newDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    ''' <summary>
    ''' Wareki is called on every change after Shown. An unchecked picker reports Nothing instead of
    ''' its date.
    ''' </summary>
    Public Sub newDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Integer

        Index = sender.tag
        If blnShown = True Then
            Wareki(Me, sender)
            If sender.checked = True Then
                Change(Me, Index, sender.value)
            Else
                Change(Me, Index, Nothing)
            End If
        End If
    End Sub
    Public Sub newMaskedTextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newMaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Integer
        Dim VAL As Object

        Index = sender.tag
        If blnShown = True Then
            VAL = sender.text
            Change(Me, Index, VAL)
            sender.text = VAL
        End If
    End Sub
    Public Sub newNumericUpDown_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Got_Focus(sender)
    End Sub
    ''' <summary>
    ''' Opens the calculator only while blnNumUD is False. F4 in KeyUp opens it regardless of the
    ''' flag.
    ''' </summary>
    Public Sub newNumericUpDown_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        If blnNumUD = False Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub
    Public Sub newNumericUpDown_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        blnNumUD = False
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub
    Public Sub newNumericUpDown_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        blnNumUD = False
    End Sub
    ''' <summary>
    ''' blnNumUD is set even before Shown, so a value change blocks the next double click until a
    ''' key or mouse release clears it.
    ''' </summary>
    Public Sub newNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Integer
        Dim VAL As Object

        Index = sender.tag
        If blnShown = True Then
            VAL = sender.value
            Change(Me, Index, VAL)
            sender.value = VAL
        End If
        blnNumUD = True
    End Sub
    Public Sub newTextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Integer
        Dim VAL As Object

        Index = sender.tag
        If blnShown = True Then
            VAL = sender.text
            Change(Me, Index, VAL)
            sender.text = VAL
        End If
    End Sub
    Public Sub newLabel_Click(ByVal sender As Object, ByVal e As EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    ''' <summary>
    ''' The temporary file name comes from the label's tag; for example, tag 7 gives "temp7.xls".
    ''' The label is hidden only when OLE_File returns True, and only then does OLE_Edit run.
    ''' </summary>
    Public Sub newLabel_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Integer
        Dim FileName As String
        Dim OleOk As Boolean

        Index = sender.tag
        FileName = "temp" & Index & ".xls"
        OleOk = OLE_File(Me, FileName, sender.Visible)
        If OleOk = True Then
            sender.Visible = False
            If OLE_Edit(Me, Index) = True Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' A left press does nothing. A right press records the tag in intInd and makes this form
    ''' N100F's active form before K000_FJMnu runs.
    ''' </summary>
    Public Sub newLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Integer

        Index = sender.tag
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
            Case System.Windows.Forms.MouseButtons.Right
                intInd = Index
                N100F.actFrm = Me
                K000_FJMnu(Me)
        End Select
    End Sub
    ''' <summary>
    ''' A right click on Sheet0 hit-tests every child panel named "ole_panel" followed by its own
    ''' tag. Bounds are inclusive, so a panel at Left 100 with Width 50 accepts X from 100 to 150.
    ''' Each hit records intInd and shows N100F.p09 at the click point, so overlapping panels each
    ''' trigger the menu.
    ''' </summary>
    Public Sub Sheet_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Sheet0.MouseDown
        Dim ctr As Control
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                TabControl2.Focus()
            Case System.Windows.Forms.MouseButtons.Right
                For Each ctr In sender.Controls
                    If TypeOf ctr Is Panel Then
                        If ctr.Name = "ole_panel" & ctr.Tag Then
                            If e.X >= ctr.Left And e.X <= ctr.Left + ctr.Width Then
                                If e.Y >= ctr.Top And e.Y <= ctr.Top + ctr.Height Then
                                    intInd = ctr.Tag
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
        Dim ctr As Control
        Dim Index As Integer
        ' When TabControl1's Tag is True, a double click is forwarded as a click on E900F's
        ' command button 37. Otherwise the same panel hit test as MouseDown picks an OLE panel to
        ' edit.
        If TabControl1.Tag = True Then
            For Each f In My.Application.OpenForms()
                If f.Name = "E900F" Then
                    f.Command_Renamed_Click(f.Command_Renamed.Item(37), New System.EventArgs())
                    Exit For
                End If
            Next f
        Else
            For Each ctr In sender.Controls
                If TypeOf ctr Is Panel Then
                    If ctr.Name = "ole_panel" & ctr.Tag Then
                        If e.X >= ctr.Left And e.X <= ctr.Left + ctr.Width Then
                            If e.Y >= ctr.Top And e.Y <= ctr.Top + ctr.Height Then
                                Index = ctr.Tag
                                If OLE_Edit(Me, Index) = True Then
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Starts by hiding E900F buttons 20, 21, 22, 24, 25, 30 and 40. On a tab above 0, the first
    ''' E310F or E410F form whose intTab matches decides which of them to show again; on tab 0 only
    ''' button 45 is shown.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        For Each f In My.Application.OpenForms
            If f.Name = "E900F" Then
                f.Command_Renamed(20).Visible = False
                f.Command_Renamed(21).Visible = False
                f.Command_Renamed(22).Visible = False
                f.Command_Renamed(24).Visible = False
                f.Command_Renamed(25).Visible = False
                f.Command_Renamed(30).Visible = False
                f.Command_Renamed(40).Visible = False
                If sender.SelectedIndex > 0 Then
                    For Each t In My.Application.OpenForms()
                        Select Case t.Name
                            Case "E310F"
                                If sender.SelectedIndex = t.intTab Then
                                    ' The parity of Panel1's tag selects which AddUnboundRows flag
                                    ' enables the row buttons: for example, tag 3 gives parity 1,
                                    ' which on E410F checks t_0051. For E310F only parity 0 can
                                    ' enable them.
                                    Select Case CShort(t.Panel1.Tag) Mod 2
                                        Case 0
                                            If t.t_0040_AddUnboundRows = True Then
                                                f.Command_Renamed(20).Visible = True
                                                f.Command_Renamed(21).Visible = True
                                                f.Command_Renamed(22).Visible = True
                                                f.Command_Renamed(24).Visible = True
                                                f.Command_Renamed(25).Visible = True
                                            End If
                                        Case 1
                                    End Select
                                    ' Len of an empty or Nothing string is 0, so button 30 stays
                                    ' hidden unless strGet has text. The string is stored in the
                                    ' button's tag.
                                    If Len(t.strGet) > 0 Then
                                        f.Command_Renamed(30).tag = t.strGet
                                        f.Command_Renamed(30).Visible = True
                                    End If
                                    If Len(t.strPut) > 0 Then
                                        f.Command_Renamed(40).tag = t.strPut
                                        f.Command_Renamed(40).Visible = True
                                    End If
                                    Exit For
                                End If
                            Case "E410F"
                                If sender.SelectedIndex = t.intTab Then
                                    Select Case CShort(t.Panel1.Tag) Mod 2
                                        Case 0
                                            If t.t_0050_AddUnboundRows = True Then
                                                f.Command_Renamed(20).Visible = True
                                                f.Command_Renamed(21).Visible = True
                                                f.Command_Renamed(22).Visible = True
                                                f.Command_Renamed(24).Visible = True
                                                f.Command_Renamed(25).Visible = True
                                            End If
                                        Case 1
                                            If t.t_0051_AddUnboundRows = True Then
                                                f.Command_Renamed(20).Visible = True
                                                f.Command_Renamed(21).Visible = True
                                                f.Command_Renamed(22).Visible = True
                                                f.Command_Renamed(24).Visible = True
                                                f.Command_Renamed(25).Visible = True
                                            End If
                                    End Select
                                    If Len(t.strGet) > 0 Then
                                        f.Command_Renamed(30).tag = t.strGet
                                        f.Command_Renamed(30).Visible = True
                                    End If
                                    If Len(t.strPut) > 0 Then
                                        f.Command_Renamed(40).tag = t.strPut
                                        f.Command_Renamed(40).Visible = True
                                        ' Only E410F also sets button 40's caption, from strSet.
                                        f.Command_Renamed(40).Text = t.strSet
                                    End If
                                    Exit For
                                End If
                        End Select
                    Next t
                    f.Command_Renamed(45).Visible = False
                Else
                    f.Command_Renamed(45).Visible = True
                End If
                Exit For
            End If
        Next f
        ' Returning to tab 0 reloads the current TabControl2 page's framer from the temporary
        ' folder: the temp path, then Manufacturer, then the product name, then TP.strFile. It
        ' also updates lngMID, which SheetChange later passes to Change_End.
        If sender.SelectedIndex = 0 Then
            'シートを修正しました。
            Dim intTab As Integer = TabControl2.SelectedIndex
            Dim TP As TabPage_Parameter
            TP = Nothing
            TabPageArray_Get(intTab, TP)
            lngMID = TP.lngMID
            Dim intSheet As Short = TP.intSheet
            Dim pnl As Panel = CType(TabControl2.TabPages(intTab).Controls("Panel" & intTab), Panel)
            Dim AxFramer As AxDSOFramer.AxFramerControl = CType(pnl.Controls("AxFramer" & intTab), AxDSOFramer.AxFramerControl)
            AxFramer.Close()
            AxFramer.Open(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\" & TP.strFile,
                True, "Excel.Sheet", "", "")
        End If
    End Sub

    Private Sub E400F_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        blnShown = True
    End Sub
    Private Sub TabControl2_MouseWheel(sender As Object, e As MouseEventArgs) Handles TabControl2.MouseWheel
        ' AutoScrollPosition reads back as negative offsets but must be set with positive ones,
        ' hence the sign flip of X and Y. For example, Y -200 with a wheel delta of +120 sets 80,
        ' scrolling up by 120 pixels.
        sender.TabPages(sender.SelectedIndex).AutoScrollPosition _
    = New System.Drawing.Point(-sender.TabPages(sender.SelectedIndex).AutoScrollPosition.X, -sender.TabPages(sender.SelectedIndex).AutoScrollPosition.Y - e.Delta)
    End Sub

    ''' <summary>
    ''' Every framer on pages 0 to count-2 is closed, not only the one on the page being left. No
    ''' Try wraps these calls, so an exception from any Close leaves the handler. Then E900TmpCha or
    ''' E900Tmp is chosen by the new page's AutoScroll setting.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged
        For intInx As Integer = 0 To TabPageArray_Count() - 2
            With CType(sender.TabPages(intInx).Controls("Panel" & intInx), Panel)
                With CType(.Controls("AxFramer" & intInx), AxDSOFramer.AxFramerControl)
                    .Close()
                End With
            End With
        Next intInx
        With sender.TabPages(sender.SelectedIndex)
            If .AutoScroll = True Then
                Call E900TmpCha(Me)
            Else
                Call E900Tmp(Me)
            End If
        End With
    End Sub
    Private Sub tAppExcel_WorkbookActivate(ByVal Wb As Object)
        For Each f In My.Application.OpenForms()
            If f.Name = "E900F" Then
                f.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next f
    End Sub
    ''' <summary>
    ''' While blnClose is False, any attempt to close a workbook in the Excel instance is cancelled.
    ''' FormClosing sets the flag first so that shutdown can proceed.
    ''' </summary>
    Private Sub tAppExcel_WorkbookBeforeClose(ByVal Wb As Object, ByRef Cancel As Boolean)
        If blnClose = False Then
            Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Any cell edit sets intChange to -1 and calls Change_End with the current tool, user and
    ''' lngMID. Its result is not used.
    ''' </summary>
    Private Sub tAppExcel_SheetChange(ByVal Sh As Object, ByVal Target As Microsoft.Office.Interop.Excel.Range)
        intChange = True
        If Change_End(Me, intTool, lngUID, lngMID) Then
        End If
    End Sub

    ''' <summary>
    ''' Screen updating is turned off while the Q000F dialog runs in "E900" mode. On OK the workbook
    ''' is marked Saved before Save() is called, and intChange is set; the progress bar is stepped
    ''' and closed either way.
    ''' </summary>
    Private Sub tButton_Click(ByVal Ctrl As Microsoft.Office.Core.CommandBarButton, ByRef CancelDefault As Boolean)
        tAppExcel.ScreenUpdating = False

        PBar(-1, 3, Me.Text & " 幅調整中")
        PBar(4) '項目幅調整
        Dim frmQ As New Q000F
        frmQ.Text = Me.Text & " 幅調整中"
        frmQ.strMode = "E900"
        frmQ.frm = Me
        Select Case frmQ.ShowDialog
            Case System.Windows.Forms.DialogResult.OK
                PBar(4)
                tAppExcel.ActiveWorkbook.Saved = True
                tAppExcel.ActiveWorkbook.Save()
                intChange = True
        End Select
        PBar(4)
        PBar(1)
        tAppExcel.ScreenUpdating = True
    End Sub
    ''' <summary>
    ''' Copies cell (0,0) of the spread's first sheet into the up-down remembered in NumUD, then
    ''' removes the spread from that up-down's child controls. NumUD must already have been set by
    ''' DoubleClick or KeyUp.
    ''' </summary>
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub

End Class
