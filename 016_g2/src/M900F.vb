' Runs a narrow side panel, docked by default at the right edge of the working area, that steers
' one work form held in frmWork and, when open, a form named "M500F". Its buttons set a cancel and
' change status and close, pass menu commands to the work form's own menu routine chosen by form
' name, or restore a default layout of all the windows. Its radio buttons choose which of the two
' forms owns the panel. Moving or resizing the panel pulls frmWork along so it stays flush to the
' panel's left. Closing the panel first closes the work form and M500F and stays open if either
' one remains. frmWork must be set before the panel is shown, because nearly every handler reads
' it.
Option Strict Off
Option Explicit On

Friend Class M900F
	Inherits System.Windows.Forms.Form
	
    ' 終了ステータス
    Public intCancel As Short
    ''' <summary>
    ''' Set to 0 on load and -1 by button 0. While closing, it is overwritten with the work form's
    ''' own intChange, so the work form's value is the one that counts.
    ''' </summary>
    Public intChange As Short
    ''' <summary>
    ''' Declared as Object, so with Option Strict Off members such as intChange, mAppExcel and Name
    ''' are resolved at run time, and a form without them fails only when the member is reached.
    ''' </summary>
    Public frmWork As Object
    ''' <summary>
    ''' Stays False until the Shown event. This keeps the LocationChanged and SizeChanged handlers
    ''' from moving frmWork while Load is still positioning the panel.
    ''' </summary>
    Public blnShown As Boolean

    Private Sub M900F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '**********************************************************************************
        '   処理概要：フォームを閉じる
        '   戻り値　：
        '   備　　考：
        '**********************************************************************************

        '位置保存
        If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            My.Settings.M900F_Location = Me.Location
            My.Settings.M900F_Size = Me.Size
        End If
        My.Settings.M900F_WindowState = Me.WindowState
        My.Settings.Save()
        '子ウィンドウがなくなったとき親ウィンドウを表示にする
        If N100F.MdiChildren.Count = 0 Then
            N100F.Timer_Renamed(1).Tag = 0
            N100F.Timer_Renamed(1).Enabled = True
        Else
            N100F.Visible = True
        End If
    End Sub

    Private Sub M900F_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '**********************************************************************************
        '   処理概要：フォームを閉じるときの処理
        '   戻り値　：
        '   備　　考：
        '**********************************************************************************
        Dim frmTemp As Object
        Dim frmTempWork As Object
        Dim objHandle As Object

        ' If button 1 is not already checked, checking it runs RadioButtonArray_CheckedChanged,
        ' which may make M500F the owner. The loop below then detaches the panel from whichever
        ' form owns it.
        RadioButtonArray(1).Checked = True
        '親、子を開放

        Do Until Me.Owner Is Nothing
            Me.Owner.RemoveOwnedForm(Me)
        Loop

        ' The handle is read once, so each scan below matches the exact work form instance rather
        ' than any form with the same name.
        objHandle = frmWork.Handle
        frmTemp = Nothing
        ' Closing changes OpenForms, so enumeration stops with Exit For straight after Close.
        ' intChange flows back from the work form, and intCancel flows into it before it closes.
        For Each frmTemp In My.Application.OpenForms
            If frmTemp.Handle = objHandle Then
                intChange = CShort(frmTemp.intChange)
                frmTemp.intCancel = intCancel
                If frmTemp.Owner Is Nothing = False Then
                    frmTemp.Owner.RemoveOwnedForm(frmTemp)
                End If
                frmTemp.Close()
                Exit For
            End If
        Next
        If Not frmTemp Is Nothing Then
            frmTemp = Nothing
        End If
        ' A second scan finds out whether the work form refused to close, for example because its
        ' own closing handler cancelled. If it is still open, the panel cancels its own close too.
        For Each frmTemp In My.Application.OpenForms
            If frmTemp.Handle = objHandle Then
                e.Cancel = True
                Exit For
            End If
        Next

        ' M500F gets the same close-and-recheck treatment, but only when the work form is gone.
        ' Only the first form named M500F is closed.
        If e.Cancel = False Then
            frmTempWork = Nothing
            For Each frmTempWork In My.Application.OpenForms
                If frmTempWork.Name = "M500F" Then
                    If frmTempWork.Owner Is Nothing = False Then
                        frmTempWork.Owner.RemoveOwnedForm(frmTempWork)
                    End If
                    frmTempWork.Close()
                    Exit For
                End If
            Next
            If Not frmTempWork Is Nothing Then
                frmTempWork = Nothing
            End If
            For Each frmTempWork In My.Application.OpenForms
                If frmTempWork.Name = "M500F" Then
                    e.Cancel = True
                    Exit For
                End If
            Next
        End If

        '閉じる前に初期表示返す
        If e.Cancel = False Then
            ' This runs only after both dependent forms are closed. The Boolean from M900Fun
            ' becomes e.Cancel, so a True result keeps the panel open.
            e.Cancel = M900Fun(Me)
        End If
    End Sub

    Private Sub M900F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '**********************************************************************************
        '   処理概要：フォームのロード時処理
        '   戻り値　：
        '   備　　考：
        '**********************************************************************************
        '復元
        If My.Settings.M900F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
			' A saved location of (0,0) means no saved position. The panel then docks to the
			' right: with a 1920x1040 working area it goes to (1780,0) at size 140x1040.
			If My.Settings.M900F_Location.Equals(New System.Drawing.Point(0, 0)) = True Then
				Me.Location = New Point(SystemInformation.WorkingArea.Width - 140, 0)
				Me.Size = New Size(140, SystemInformation.WorkingArea.Height)
			Else
				' A saved position is used only when Screen_Check accepts its X and Y. Otherwise
				' the same default docking applies.
				If Screen_Check(CInt(My.Settings.M900F_Location.X), CInt(My.Settings.M900F_Location.Y)) = True Then
					Me.Location = My.Settings.M900F_Location
					Me.Size = My.Settings.M900F_Size
				Else
					Me.Location = New Point(SystemInformation.WorkingArea.Width - 140, 0)
					Me.Size = New Size(140, SystemInformation.WorkingArea.Height)
				End If
			End If
        End If
        ' The saved window state is applied even when the saved bounds were replaced by the
        ' default.
        Me.WindowState = My.Settings.M900F_WindowState
        intCancel = CShort(-1)
        intChange = CShort(0)
    End Sub

    ''' <summary>
    ''' Handles every button in the Command_Renamed control array and branches on the clicked
    ''' button's index. An index with no case does nothing.
    ''' </summary>
    Private Sub Command_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Renamed.Click
        Dim intIndex As Short
        Dim frmTemp As Object
        Dim strName As Object

        ' Converts the clicked button into its index within the control array.
        intIndex = Command_Renamed.GetIndex(CType(sender, System.Windows.Forms.Button))
        Select Case intIndex
            Case 0
                ' Button 0 sets cancel 0 and change -1 before closing. FormClosing then overwrites
                ' intChange with the work form's value.
                intCancel = CShort(0)
                intChange = CShort(-1)
                Me.Close()
            Case 1
                intCancel = CShort(-1)
                Me.Close()
            Case 10
                Call M900Cmd(Me)
            ' Buttons 15 and 16 set N100F.actFrm to the work form, then call its menu routine with
            ' arguments (0,6) or (0,7). Only the six listed form names are dispatched; any other
            ' name does nothing.
            Case 15
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Handle = frmWork.Handle Then
                        ' Exit For inside the Select leaves the For Each loop, so at most one menu
                        ' routine runs per click.
                        strName = frmTemp.Name
                        Select Case strName
                            Case "M000F"
                                N100F.actFrm = frmTemp
                                Call M000Mnu(frmTemp, 0, 6, 0, 0, 0)
                                Exit For
                            Case "M010F"
                                N100F.actFrm = frmTemp
                                Call M010Mnu(frmTemp, 0, 6, 0, 0, 0)
                                Exit For
                            Case "M020F"
                                N100F.actFrm = frmTemp
                                Call M020Mnu(frmTemp, 0, 6, 0, 0, 0)
                                Exit For
                            Case "M040F"
                                N100F.actFrm = frmTemp
                                Call M040Mnu(frmTemp, 0, 6, 0, 0, 0)
                                Exit For
                            Case "M050F"
                                N100F.actFrm = frmTemp
                                Call M050Mnu(frmTemp, 0, 6, 0, 0, 0)
                                Exit For
                            Case "M060F"
                                N100F.actFrm = frmTemp
                                Call M060Mnu(frmTemp, 0, 6, 0, 0, 0)
                                Exit For
                        End Select
                    End If
                Next
            Case 16
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Handle = frmWork.Handle Then
                        strName = frmTemp.Name
                        Select Case strName
                            Case "M000F"
                                N100F.actFrm = frmTemp
                                Call M000Mnu(frmTemp, 0, 7, 0, 0, 0)
                                Exit For
                            Case "M010F"
                                N100F.actFrm = frmTemp
                                Call M010Mnu(frmTemp, 0, 7, 0, 0, 0)
                                Exit For
                            Case "M020F"
                                N100F.actFrm = frmTemp
                                Call M020Mnu(frmTemp, 0, 7, 0, 0, 0)
                                Exit For
                            Case "M040F"
                                N100F.actFrm = frmTemp
                                Call M040Mnu(frmTemp, 0, 7, 0, 0, 0)
                                Exit For
                            Case "M050F"
                                N100F.actFrm = frmTemp
                                Call M050Mnu(frmTemp, 0, 7, 0, 0, 0)
                                Exit For
                            Case "M060F"
                                N100F.actFrm = frmTemp
                                Call M060Mnu(frmTemp, 0, 7, 0, 0, 0)
                                Exit For
                        End Select
                    End If
                Next
            ' Buttons 20 to 23 call the menu routine with (1,1), (1,2), (1,3) and (1,9). Unlike 15
            ' and 16, they leave N100F.actFrm unchanged.
            Case 20
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Handle = frmWork.Handle Then
                        strName = frmTemp.Name
                        Select Case strName
                            Case "M000F"
                                Call M000Mnu(frmTemp, 1, 1, 0, 0, 0)
                                Exit For
                            Case "M010F"
                                Call M010Mnu(frmTemp, 1, 1, 0, 0, 0)
                                Exit For
                            Case "M020F"
                                Call M020Mnu(frmTemp, 1, 1, 0, 0, 0)
                                Exit For
                            Case "M040F"
                                Call M040Mnu(frmTemp, 1, 1, 0, 0, 0)
                                Exit For
                            Case "M050F"
                                Call M050Mnu(frmTemp, 1, 1, 0, 0, 0)
                                Exit For
                            Case "M060F"
                                Call M060Mnu(frmTemp, 1, 1, 0, 0, 0)
                                Exit For
                        End Select
                    End If
                Next
            Case 21
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Handle = frmWork.Handle Then
                        strName = frmTemp.Name
                        Select Case strName
                            Case "M000F"
                                Call M000Mnu(frmTemp, 1, 2, 0, 0, 0)
                                Exit For
                            Case "M010F"
                                Call M010Mnu(frmTemp, 1, 2, 0, 0, 0)
                                Exit For
                            Case "M020F"
                                Call M020Mnu(frmTemp, 1, 2, 0, 0, 0)
                                Exit For
                            Case "M040F"
                                Call M040Mnu(frmTemp, 1, 2, 0, 0, 0)
                                Exit For
                            Case "M050F"
                                Call M050Mnu(frmTemp, 1, 2, 0, 0, 0)
                                Exit For
                            Case "M060F"
                                Call M060Mnu(frmTemp, 1, 2, 0, 0, 0)
                                Exit For
                        End Select
                    End If
                Next
            Case 22
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Handle = frmWork.Handle Then
                        strName = frmTemp.Name
                        Select Case strName
                            Case "M000F"
                                Call M000Mnu(frmTemp, 1, 3, 0, 0, 0)
                                Exit For
                            Case "M010F"
                                Call M010Mnu(frmTemp, 1, 3, 0, 0, 0)
                                Exit For
                            Case "M020F"
                                Call M020Mnu(frmTemp, 1, 3, 0, 0, 0)
                                Exit For
                            Case "M040F"
                                Call M040Mnu(frmTemp, 1, 3, 0, 0, 0)
                                Exit For
                            Case "M050F"
                                Call M050Mnu(frmTemp, 1, 3, 0, 0, 0)
                                Exit For
                            Case "M060F"
                                Call M060Mnu(frmTemp, 1, 3, 0, 0, 0)
                                Exit For
                        End Select
                    End If
                Next
            Case 23
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Handle = frmWork.Handle Then
                        strName = frmTemp.Name
                        Select Case strName
                            Case "M000F"
                                Call M000Mnu(frmTemp, 1, 9, 0, 0, 0)
                                Exit For
                            Case "M010F"
                                Call M010Mnu(frmTemp, 1, 9, 0, 0, 0)
                                Exit For
                            Case "M020F"
                                Call M020Mnu(frmTemp, 1, 9, 0, 0, 0)
                                Exit For
                            Case "M040F"
                                Call M040Mnu(frmTemp, 1, 9, 0, 0, 0)
                                Exit For
                            Case "M050F"
                                Call M050Mnu(frmTemp, 1, 9, 0, 0, 0)
                                Exit For
                            Case "M060F"
                                Call M060Mnu(frmTemp, 1, 9, 0, 0, 0)
                                Exit For
                        End Select
                    End If
                Next
            ' Lays out every window again from the working area, with the panel taking the
            ' rightmost 140 pixels.
            Case 45
                '初期表示
                '左上に範囲指定
                Me.WindowState = System.Windows.Forms.FormWindowState.Normal
                Me.Location = New Point(SystemInformation.WorkingArea.Width - 140, 0)
                Me.Size = New Size(140, SystemInformation.WorkingArea.Height)
                frmWork.WindowState = System.Windows.Forms.FormWindowState.Normal
                frmWork.Location = New Point(0, 0)
                ' M060F takes a third of the remaining width and other work forms take all of it.
                ' At 1920 wide, M060F gets CInt(1780/3)=593 and other forms get 1780.
                If frmWork.Name = "M060F" Then
                    frmWork.Size = New Size(CInt((SystemInformation.WorkingArea.Width - 140) / 3), SystemInformation.WorkingArea.Height)
                Else
                    frmWork.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
                End If

                frmWork.Activate()
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Name = "M500F" Then
                        ' An M500F with intSet 3 fills the lower two thirds of the left third. At
                        ' a height of 1040 it sits at top 347 with height 693. Any other intSet
                        ' puts it in the bottom two fifths across the full width: top 624, height
                        ' 416.
                        Select Case frmTemp.intSet
                            Case 3
                                frmTemp.WindowState = System.Windows.Forms.FormWindowState.Normal
                                frmTemp.Location = New Point(0, CInt((SystemInformation.WorkingArea.Height / 3) * 1))
                                frmTemp.Size = New Size(CInt((SystemInformation.WorkingArea.Width - 140) / 3), CInt((SystemInformation.WorkingArea.Height / 3) * 2))
                            Case Else
                                frmTemp.WindowState = System.Windows.Forms.FormWindowState.Normal
                                frmTemp.Location = New Point(0, CInt((SystemInformation.WorkingArea.Height / 5) * 3))
                                frmTemp.Size = New Size(SystemInformation.WorkingArea.Width - 140, CInt((SystemInformation.WorkingArea.Height / 5) * 2))
                        End Select
                        ' blnFromActivated is set to True before Activate is called on M500F.
                        frmTemp.blnFromActivated = True
                        frmTemp.Activate()
                        Exit For
                    End If
                Next
                ' The Excel window of the M060F form is placed to the right of M060F and sized to
                ' two thirds of the remaining width. The pixel values are scaled by 0.75: at
                ' 1920x1040 this gives Left 445, Width 890 and Height 780.
                For Each frmTemp In My.Application.OpenForms
                    If frmTemp.Name = "M060F" Then
                        If Not (frmTemp.mAppExcel Is Nothing) Then
                            frmTemp.mAppExcel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal
                            frmTemp.mAppExcel.Left = (SystemInformation.WorkingArea.Width - 140) / 3 * 0.75
                            frmTemp.mAppExcel.Top = 0
                            frmTemp.mAppExcel.Width = (SystemInformation.WorkingArea.Width - 140) / 3 * 2 * 0.75
                            frmTemp.mAppExcel.Height = SystemInformation.WorkingArea.Height * 0.75
                            Try
                                ' Activation by window caption can throw. The error is logged and
                                ' layout continues.
                                AppActivate(frmTemp.mAppExcel.Caption)
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                            End Try

                        End If
                        Exit For
                    End If
                Next


        End Select
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked. Only
    ''' the newly checked button acts.
    ''' </summary>
    Private Sub RadioButtonArray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonArray.CheckedChanged
        '**********************************************************************************
        '   処理概要：
        '   戻り値　：
        '   備　　考：
        '**********************************************************************************
        Dim intIndex As Short
        Dim frmTemp As Object
        intIndex = RadioButtonArray.GetIndex(CType(sender, System.Windows.Forms.RadioButton))
        If sender.checked = True Then
            Select Case intIndex
                Case 0
                    ' Option 0 makes the work form the panel's owner, hides button 10 and shows
                    ' the four menu buttons 20 to 23.
                    frmWork.AddOwnedForm(Me)
                    frmWork.Activate()
                    Command_Renamed(10).Visible = False
                    Command_Renamed(20).Visible = True
                    Command_Renamed(21).Visible = True
                    Command_Renamed(22).Visible = True
                    Command_Renamed(23).Visible = True
                Case 1
                    ' Option 1 makes the first open M500F the owner, if there is one. It then
                    ' shows button 10 and hides buttons 20 to 23 whether or not M500F was found.
                    For Each frmTemp In My.Application.OpenForms
                        If (frmTemp.Name = "M500F") Then
                            frmTemp.AddOwnedForm(Me)
                            frmTemp.Activate()
                            Exit For
                        End If
                    Next
                    Command_Renamed(10).Visible = True
                    Command_Renamed(20).Visible = False
                    Command_Renamed(21).Visible = False
                    Command_Renamed(22).Visible = False
                    Command_Renamed(23).Visible = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Keeps frmWork at the panel's top and height with its right edge at the panel's left. At
    ''' panel Left 1780 with a 1780-wide form, Left becomes 0.
    ''' </summary>
    Private Sub M900F_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        If blnShown = True Then
            ' For M060F, Master_Close_Object is called on its Excel application when one exists.
            ' An extra gap of Excel_Master_Width is left between the form and the panel: Left =
            ' 1780 - Excel_Master_Width - 593 in the example above.
            If frmWork.Name = "M060F" Then
                If Not (frmWork.mAppExcel Is Nothing) Then
                    Master_Close_Object(frmWork.mAppExcel)
                End If
                frmWork.Left = (Me.Left - My.Settings.Excel_Master_Width) - frmWork.Width
                frmWork.Top = Me.Top
                frmWork.Height = Me.Height
            Else
                frmWork.Left = Me.Left - frmWork.Width
                frmWork.Top = Me.Top
                frmWork.Height = Me.Height
            End If
        End If
    End Sub

    Private Sub M900F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        blnShown = True
        ' From here on, moves and resizes pull frmWork along. TopMost is switched off once the
        ' panel is visible.
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Repeats the LocationChanged logic for resizing, so any change to the docking rule must be
    ''' made in both handlers.
    ''' </summary>
    Private Sub M900F_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If blnShown = True Then
            If frmWork.Name = "M060F" Then
                If Not (frmWork.mAppExcel Is Nothing) Then
                    Master_Close_Object(frmWork.mAppExcel)
                End If
                frmWork.Left = (Me.Left - My.Settings.Excel_Master_Width) - frmWork.Width
                frmWork.Top = Me.Top
                frmWork.Height = Me.Height
            Else
                frmWork.Left = Me.Left - frmWork.Width
                frmWork.Top = Me.Top
                frmWork.Height = Me.Height
            End If
        End If
    End Sub
End Class
