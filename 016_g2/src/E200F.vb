' Hosts a form of generated input controls spread over TabControl2's pages, with an embedded Excel
' sheet on each page, and reports every edit through Change using the control's Tag as its index.
' Outside code fills ControlArray and TabPageArray through the ReDim and Set helpers. The handlers
' later read those arrays to find each control's tab page and kind. Edits are only reported once
' blnShown is set in Shown, so values assigned while the form is being built are not sent to
' Change. On closing, E200B.E200Fun decides whether to cancel; otherwise the framer controls are
' closed, the window placement is saved and the Excel objects are released, while blnClose lets
' Excel close its workbook. An open E900F form is kept in step by switching its radio buttons.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core
Imports FarPoint.Win.Spread.CellType

Friend Class E200F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared WithEvents so that the WorkbookBeforeClose, WorkbookActivate and SheetChange
    ''' handlers below receive this Excel instance's events; it is quit and released in FormClosed.
    ''' </summary>
    Public WithEvents tAppExcel As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Both buttons are routed to the single tButton_Click handler.
    ''' </summary>
    Public WithEvents tButton1 As Microsoft.Office.Core.CommandBarButton
    Public WithEvents tButton2 As Microsoft.Office.Core.CommandBarButton
    '   D000F呼出時点のｼｰﾄ書式を保持
    Public tBooksExcel, tBookExcel As Object
    Public cAppExcel, cBooksExcel, cBookExcel, cSheetExcel As Object
    Public wAppExcel, wBooksExcel, wBookExcel, wSheetExcel As Object

    ''' <summary>
    ''' Set to -1 in Load.
    ''' </summary>
    Public intCancel As Short '   ｸﾛｰｽﾞｷｬﾝｾﾙ
    ''' <summary>
    ''' Reset to 0 in Load; set to -1 by any Excel cell change and after a confirmed width
    ''' adjustment.
    ''' </summary>
    Public intChange As Short    '   変更フラグ

    Public frm As E000F
    Public frmE900 As E900F

    Public intID As Integer
    Public intTool As Short  'Ctrlid=NYU.取消.変更時用停止変数
    Public intMode As Short

    '   追加パラメータ
    Public lngUID As Integer        'One
    Public lngMID As Integer       'One
    Public intTyp As Short        'ﾃﾝﾌﾟﾚｰﾄﾀｲﾌﾟ 0:Excel同梱はこのタイプ 1:Excel選択 2:Excel新規 3:Word選択 4:Word新規
    Public intChk As Short
    Public strNam As String       'Excel,Wordファイル名
    Public intInd As Short      'Ctrlできない場合
    ''' <summary>
    ''' Becomes True only in the Shown handler; every edit handler checks it before calling Change.
    ''' </summary>
    Public blnShown As Boolean
    ''' <summary>
    ''' True while FormClosing runs and after a close that was not cancelled; while False,
    ''' tAppExcel_WorkbookBeforeClose cancels any attempt to close the workbook.
    ''' </summary>
    Public blnClose As Boolean
    Public strFile As String

    ''' <summary>
    ''' NumUD is the NumericUpDown whose calculator was last opened; newSSNum_Change writes its
    ''' result back into it.
    ''' </summary>
    Private NumUD As NumericUpDown
    ''' <summary>
    ''' Set by ValueChanged and cleared by KeyUp or MouseUp, so a double-click that arrives right
    ''' after a value change, with no release in between, does not open the calculator.
    ''' </summary>
    Private blnNumUD As Boolean

    ''' <summary>
    ''' Indexed by the integer stored in each generated control's Tag; the control itself is named
    ''' strCon &amp; index and sits on tab page intTab.
    ''' </summary>
    Public ControlArray() As Control_Parameter
    Public TabPageArray() As TabPage_Parameter

    ''' <summary>
    ''' intInd is the new upper bound, so the array holds intInd + 1 entries; Preserve keeps the
    ''' entries already set.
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
    ''' Returns the element count, which is one more than the last bound given to
    ''' ControlArray_ReDim.
    ''' </summary>
    Public Function ControlArray_Count() As Integer
        Return ControlArray.Count()
    End Function
    ''' <summary>
    ''' Same convention as ControlArray_ReDim: the bound is inclusive and existing pages are kept.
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
        Return TabPageArray.Count()
    End Function

    ''' <summary>
    ''' Passes the five menu flags straight to E200B.E200Mnu; because they are ByRef, the callee can
    ''' change the caller's variables.
    ''' </summary>
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        E200B.E200Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub

    ''' <summary>
    ''' The sign of the Tag selects the kind of checkbox: a negative tag marks a plain checkbox
    ''' paired with a NumericUpDown, and a non-negative tag marks a Hasp checkbox.
    ''' </summary>
    Public Sub newCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        Dim Cha As CheckItem

        If blnShown Then
            If index < 0 Then
                '普通のCheckBox
                index = Math.Abs(index + 1)
                Dim CP As Control_Parameter
                Me.ControlArray_Get(index, CP)
                ' The paired spinner is looked up by name on the checkbox's tab page. Checking the
                ' box enables the spinner and reports its value; unchecking disables it and
                ' reports Nothing.
                Dim wNUD As NumericUpDown = Me.TabControl2.TabPages(CP.intTab).Controls(CP.strCon & index)
                wNUD.Enabled = sender.Checked
                If sender.Checked = True Then
                    Change(Me, index, wNUD.Value)
                Else
                    Change(Me, index, Nothing)
                End If
                wNUD = Nothing
            Else
                'Hasp CheckBox
                Cha.Checked = sender.Checked
                ' Number is the digits after the first eight characters of the name, minus the
                ' tag; for example, a name ending "…12" after eight characters, with tag 10, gives
                ' 2.
                Cha.Number = CInt(sender.name.SubString(8)) - index
                Change(Me, index, Cha)
            End If
        End If
    End Sub
    Public Sub newCheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)

    End Sub
    ''' <summary>
    ''' The tag of the last pressed button is stored on TabControl2. All three symbols fetch master
    ''' data the same way and then tick the second radio button on E900F; any other symbol only
    ''' stores the tag.
    ''' </summary>
    Public Sub newButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.TabControl2.Tag = sender.Tag
        Dim index As Integer = sender.tag
        Dim intTab As Short = Me.ControlArray(index).intTab
        Dim Symbol As String = Me.ControlArray(index).strCon
        Select Case Symbol
            Case "imtext_command"
                Master_Get(Me, 0, index, -1)
                ' The loop variable frm is local and hides the form-level frm field inside this
                ' loop.
                For Each frm As Object In My.Application.OpenForms
                    If frm.Name = "E900F" Then
                        frm.RadioButtonArray(1).Checked = True '実データ作成をONに
                        Exit For
                    End If
                Next
            Case "imtext_multi_command"
                Master_Get(Me, 0, index, -1)
                For Each frm As Object In My.Application.OpenForms
                    If frm.Name = "E900F" Then
                        frm.RadioButtonArray(1).Checked = True '実データ作成をONに
                        Exit For
                    End If
                Next
            Case "ole_command"
                Master_Get(Me, 0, index, -1)
                For Each frm As Object In My.Application.OpenForms
                    If frm.Name = "E900F" Then
                        frm.RadioButtonArray(1).Checked = True '実データ作成をONに
                        Exit For
                    End If
                Next
        End Select

    End Sub
    ''' <summary>
    ''' For a datacombo, the value is read through the combo's accessibility object on its own tab
    ''' page, not from sender.Text; every other symbol uses the sender's text.
    ''' </summary>
    Public Sub newComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        Dim intTab As Short = Me.ControlArray(index).intTab
        Dim Symbol As String = Me.ControlArray(index).strCon
        Dim Txt As Object
        Select Case Symbol
            Case "datacombo"
                Dim myCmb As ComboBox = Me.TabControl2.TabPages(intTab).Controls(Me.ControlArray(index).strCon & index)
                Txt = myCmb.AccessibilityObject.Value
                myCmb = Nothing
            Case Else
                Txt = sender.text
        End Select

        If blnShown Then
            Change(Me, index, Txt)
        End If
    End Sub
    Public Sub newComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        ' SelectedIndex is -1 when the selection is cleared; leaving here avoids indexing Items
        ' with -1.
        If sender.SelectedIndex < 0 Then Exit Sub
        ' Items are ComboItem values, so the item's Number is reported, not its text.
        Dim Cmb As ComboItem = sender.Items(sender.SelectedIndex)

        If blnShown Then
            Change(Me, index, Cmb.Number)
        End If
    End Sub
    Public Sub newComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        If blnShown Then
            Change(Me, index, sender.Text)
        End If
    End Sub
    ''' <summary>
    ''' Whenever this form is activated, the first radio button on E900F is ticked, the counterpart
    ''' of newButton_Click, which ticks the second.
    ''' </summary>
    Private Sub E200F_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        For Each frm As Object In My.Application.OpenForms
            If frm.Name = "E900F" Then
                frm.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next

    End Sub
    Private Sub E200F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The saved placement is restored only for a Normal window. Point is a value type, so a
        ' location saved at exactly (0,0) compares equal to Nothing and gets the default size
        ' instead.
        If My.Settings.E200F_WindowState = FormWindowState.Normal Then
            If My.Settings.E200F_Location = Nothing Then
                Me.Location = New System.Drawing.Point(0, 0)
                ' The default is the top-left corner, with the working-area width less 140 pixels
                ' and the full working-area height.
                Me.Size = New System.Drawing.Size(Windows.Forms.SystemInformation.WorkingArea.Width - 140, Windows.Forms.SystemInformation.WorkingArea.Height)
            Else
                ' Screen_Check decides whether the saved location is still usable; if it is not,
                ' the same default placement is applied.
                If Screen_Check(My.Settings.E200F_Location.X, My.Settings.E200F_Location.Y) Then
                    Me.Location = My.Settings.E200F_Location
                    Me.Size = My.Settings.E200F_Size
                Else
                    Me.Location = New System.Drawing.Point(0, 0)
                    Me.Size = New System.Drawing.Size(Windows.Forms.SystemInformation.WorkingArea.Width - 140, Windows.Forms.SystemInformation.WorkingArea.Height)
                End If
            End If
        End If

        ' Applied in every case; when the saved state is not Normal, the location and size keep
        ' the values already on the form.
        Me.WindowState = My.Settings.E200F_WindowState

        intCancel = -1                '押されたボタンの判断ValueはDesigにて設定した値
        intChange = 0                '   初期は変更がなかったとする
    End Sub
    Private Sub E200F_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim i As Integer '枚数
        Dim Pn As Panel
        Dim FW As AxDSOFramer.AxFramerControl

        blnClose = True
        ' E200B.E200Fun returns True to keep the form open.
        Cancel = E200B.E200Fun(Me)
        eventArgs.Cancel = Cancel
        If Cancel = False Then
            ' The loop runs from page 0 to count minus 2. Each page's framer is found as
            ' Panel{i}/AxFramer{i}; a failure is logged, and the remaining pages are still closed.
            For i = 0 To Me.TabPageArray_Count() - 2 '枚数ループ
                Pn = Me.TabControl2.TabPages(i).Controls("Panel" & i) 'タグ
                Try
                    FW = Pn.Controls("AxFramer" & i)
                    FW.Close()
                    FW = Nothing
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                End Try
                Pn = Nothing
            Next
        Else
            ' Cleared again so that Excel cannot close the workbook while the form stays open.
            blnClose = False
        End If
    End Sub
    Private Sub E200F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved only while the window is Normal, so maximized bounds never replace the
        ' remembered restore size.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.E200F_Location = Me.Location
            My.Settings.E200F_Size = Me.Size
        End If
        My.Settings.E200F_WindowState = Me.WindowState
        My.Settings.Save()

        ' Every release step has its own Try, logged with codes 1 to 5, so one failing step does
        ' not skip the rest; the Finally blocks release the COM references even when Close throws.
        If tBooksExcel Is Nothing = False Then
            Try
                tBooksExcel.Application.DisplayAlerts = False
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
            End Try
        End If
        If tAppExcel Is Nothing = False Then
            Try
                tAppExcel.ActiveWorkbook.Saved = False
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
            End Try
        End If
        If tBookExcel Is Nothing = False Then
            Try
                tBookExcel.Close()
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
            Finally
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
                ' The E900 buttons and template objects are removed while the Excel instance is
                ' still running, before Quit.
                E900.E900DelBtn(Me)
                Template_Close_Object(tAppExcel)
                tAppExcel.Quit()
                tAppExcel = Nothing
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
            Finally
                ' Runs whether Quit succeeded or failed.
                MRComID(intID)
            End Try
        End If

    End Sub
    Public Sub newDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        If blnShown Then
            ' Wareki is applied to the picker before the value is reported; an unchecked picker
            ' reports Nothing instead of its date.
            Wareki(Me, sender)
            If sender.checked = True Then
                Change(Me, index, sender.value)
            Else
                Change(Me, index, Nothing)
            End If
        End If

    End Sub
    Public Sub newMaskedTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newMaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        If blnShown Then
            Change(Me, index, sender.text)
        End If
    End Sub
    Public Sub newNumericUpDown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newNumericUpDown_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A double-click is ignored while blnNumUD is set by a value change that has not yet been
        ' followed by a key or mouse release.
        If blnNumUD = True Then Exit Sub
        NumUD = sender
        Load_Calc(Me, sender)
    End Sub
    ''' <summary>
    ''' F4 opens the calculator even when blnNumUD is set, because the flag is cleared first.
    ''' </summary>
    Public Sub newNumericUpDown_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        blnNumUD = False
        Select Case e.KeyCode
            Case Keys.F4
                NumUD = sender
                Load_Calc(Me, sender)
        End Select

    End Sub
    Public Sub newNumericUpDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        blnNumUD = False
    End Sub
    Public Sub newNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        If blnShown Then
            Change(Me, index, sender.value)
        End If
        ' Set after every value change, including those made before the form is shown.
        blnNumUD = True
    End Sub
    Public Sub newTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)

    End Sub
    Public Sub newTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        If blnShown Then
            Change(Me, index, sender.text)
        End If

    End Sub
    Public Sub newLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus_VSViewPort(Me, sender)
    End Sub
    Public Sub newLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = sender.tag
        ' The temporary file name is built from the tag; index 3 gives "temp3.xls".
        Dim str As String = "temp" & index & ".xls"

        ' The label is hidden only when OLE_File succeeds, and editing then starts for the same
        ' index; the result of OLE_Edit is ignored.
        If OLE_File(Me, str, sender.Visible) = True Then
            sender.Visible = False

            If OLE_Edit(Me, index) = True Then
            End If
        End If
    End Sub
    Public Sub newLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ind As Integer = sender.tag
        '   ﾌﾚｯｸｽのｲﾍﾞﾝﾄ
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                '       何もしない
            Case System.Windows.Forms.MouseButtons.Right
                '       機能ﾒﾆｭｰ表示
                Me.intInd = ind
                N100F.actFrm = Me
                Call K000_FJMnu(Me)
            Case Else
        End Select
    End Sub
    Public Sub Sheet_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDown
        Dim ctl As Control

        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                Me.TabControl2.Focus()
            Case System.Windows.Forms.MouseButtons.Right
                ' Right-click hit-tests every Panel named "ole_panel" & Tag against the click
                ' point, with both edges included; for example, Left 10 and Width 100 accept X
                ' from 10 to 110. The menu then pops up at the click point, once for each panel
                ' that contains it.
                For Each ctl In sender.Controls
                    If TypeOf ctl Is Panel Then
                        If ctl.Name = "ole_panel" & ctl.Tag Then
                            If e.X >= ctl.Left And e.X <= ctl.Left + ctl.Width Then  '（ｘ座標）
                                If e.Y >= ctl.Top And e.Y <= ctl.Top + ctl.Height Then  '（ｙ座標）

                                    Me.intInd = CInt(ctl.Tag)
                                    N100F.actFrm = Me
                                    Call K000_FJMnu(Me)

                                    N100F.p09.Show(sender, e.X, e.Y)
                                End If
                            End If
                        End If
                    End If
                Next
            Case Else
        End Select
    End Sub
    Public Sub Sheet_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDoubleClick
        Dim wIndex As Integer
        Dim ctl As Control
        ' When TabControl1's Tag is True, the double-click is forwarded as a click on E900F's
        ' Command_Renamed(37); otherwise the same panel hit-test as right-click opens the panel
        ' under the pointer for editing.
        If Me.TabControl1.Tag = True Then
            For Each frm As Object In My.Application.OpenForms
                If frm.Name = "E900F" Then
                    frm.Command_Renamed_Click(frm.Command_Renamed(37), New System.EventArgs())
                    Exit For
                End If
            Next
        Else
            For Each ctl In sender.Controls
                If TypeOf ctl Is Panel Then
                    If ctl.Name = "ole_panel" & ctl.Tag Then
                        If e.X >= ctl.Left And e.X <= ctl.Left + ctl.Width Then  '（ｘ座標）
                            If e.Y >= ctl.Top And e.Y <= ctl.Top + ctl.Height Then  '（ｙ座標）
                                wIndex = ctl.Tag

                                If OLE_Edit(Me, wIndex) = True Then
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        End If
    End Sub
    Private Sub TabControl2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl2.MouseWheel
        With sender.TabPages(sender.SelectedIndex)
            ' AutoScrollPosition reads back negative offsets but is set with positive ones, so the
            ' X and Y values are negated, and the wheel delta is applied to Y. For example, scrolled 200 down
            ' reads as -200; a wheel-up Delta of 120 gives 80, and a wheel-down Delta of -120
            ' gives 320.
            .AutoScrollPosition = New System.Drawing.Point(-.AutoScrollPosition.X, -.AutoScrollPosition.Y - e.Delta)
        End With
    End Sub
    Private Sub TabControl2_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl2.Selected

    End Sub
    ''' <summary>
    ''' Only selecting the first page of TabControl1 reloads the sheet. The current TabControl2
    ''' page's parameters supply lngMID and the file name, and the page's framer is closed and
    ''' reopened on that file under the temp folder, Manufacturer and product name.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim intSheet As Short
        Dim Typ As Integer
        Dim BtnPara As TabPage_Parameter

        '       ｴｸｾﾙを開く
        If sender.SelectedIndex = 0 Then
            Typ = Me.TabControl2.SelectedIndex
            BtnPara = New TabPage_Parameter
            Me.TabPageArray_Get(Typ, BtnPara)
            With BtnPara
                Me.lngMID = .lngMID
                intSheet = .intSheet
            End With
            '           既に開いた場合中身を入替続行
            Dim Pn As Panel = Me.TabControl2.TabPages(Typ).Controls("Panel" & Typ)
            Dim FW As AxDSOFramer.AxFramerControl = Pn.Controls("AxFramer" & Typ)
            FW.Close()
            FW.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & BtnPara.strFile, True, "Excel.Sheet", "", "")
            FW = Nothing
            Pn = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Every page framer from 0 to count minus 2 is closed before the new page is prepared. Pages
    ''' with AutoScroll on go through E900TmpCha, and all others go through E900Tmp.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        Dim i As Integer
        Dim Pn As Panel
        Dim FW As AxDSOFramer.AxFramerControl
        For i = 0 To Me.TabPageArray_Count() - 2 '枚数ループ
            'タグ
            Pn = sender.TabPages(i).Controls("Panel" & i)
            FW = Pn.Controls("AxFramer" & i)
            FW.Close()
            FW = Nothing
            Pn = Nothing
        Next
        With sender.TabPages(sender.SelectedIndex)
            If .AutoScroll = True Then
                E900.E900TmpCha(Me)
            Else
                E900.E900Tmp(Me)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Any workbook close that Excel starts on its own is cancelled unless FormClosing has set
    ''' blnClose.
    ''' </summary>
    Private Sub tAppExcel_WorkbookBeforeClose(ByVal Wb As Object, ByRef Cancel As Boolean) Handles tAppExcel.WorkbookBeforeClose
        If blnClose = False Then
            Cancel = True
        End If

    End Sub
    Private Sub E200F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        blnShown = True
    End Sub

    ''' <summary>
    ''' Activating a workbook ticks E900F's first radio button, as activating this form does.
    ''' </summary>
    Private Sub tAppExcel_WorkbookActivate(ByVal Wb As Object) Handles tAppExcel.WorkbookActivate
        For Each frm As Object In My.Application.OpenForms
            If frm.Name = "E900F" Then
                frm.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Any cell edit marks the form as changed; Change_End receives the tool flag and both IDs, and
    ''' its result is ignored.
    ''' </summary>
    Private Sub tAppExcel_SheetChange(ByVal Sh As Object, ByVal Target As Microsoft.Office.Interop.Excel.Range) Handles tAppExcel.SheetChange
        intChange = -1
        If Change_End(Me, intTool, lngUID, lngMID) Then
        End If
    End Sub
    Private Sub tButton_Click(ByVal Ctrl As CommandBarButton, ByRef CancelDefault As Boolean) Handles tButton2.Click, tButton1.Click
        Dim objCus As Q000F
        ' Screen updating stays off while the width dialog is open and is turned back on at the
        ' end. Only an OK result marks the workbook as saved, saves it and sets intChange.
        tAppExcel.ScreenUpdating = False

        PBar(-1, 3, Me.Text & " 幅調整中")

        PBar(4, 0, "")
        objCus = New Q000F
        objCus.Text = Me.Text & " 幅調整中"
        objCus.strMode = "E900"
        objCus.frm = Me
        If objCus.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            PBar(4, 0, "")
            tAppExcel.ActiveWorkbook.Saved = True
            tAppExcel.ActiveWorkbook.Save()
            intChange = -1

        End If

        PBar(4, 0, "")

        PBar(1, 0, "")
        tAppExcel.ScreenUpdating = True
    End Sub

    ''' <summary>
    ''' Takes the top-left cell of the spread's first sheet as the spinner's new value, then removes
    ''' the spread control from NumUD. NumUD must already have been set by DoubleClick or F4.
    ''' </summary>
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)

        '       数式中の基本ｼｰﾄ選択後（Cell_Changeが起動）兄弟ｼｰﾄからの親UpDownControlへの代入
        '       その後ｺﾝﾄﾛｰﾙは削除
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub

End Class
