Partial Friend Class E900F
    Inherits System.Windows.Forms.Form

    'UPGRADE_WARNING: Event ComboBox1.SelectedIndexChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub ComboBox1_SelectedIndexChanged( _
ByVal sender As System.Object, _
ByVal e As System.EventArgs) _
Handles ComboBox1.SelectedIndexChanged
        Dim f As Object
        For Each f In My.Application.OpenForms
            ' Only the first open F100F is passed on. If none is open, nothing happens.
            If f.Name = "F100F" Then
                F100B.F100Cmb(f)
                Exit For
            End If
        Next

    End Sub

    'UPGRADE_WARNING: Event CheckBox1.CheckedChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub CheckBox1_CheckedChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles CheckBox1.CheckedChanged

        Dim intHelpWantedL As Integer
        Dim intHelpWantedT As Integer
        Dim intHelpWantedW As Integer
        Dim intHelpWantedH As Integer
        Dim frm_Help As Object

        intHelpWantedL = 0
        intHelpWantedT = 0
        intHelpWantedW = 0
        intHelpWantedH = 0

        ' sender is late bound here, so Checked is read at run time.
        If sender.Checked = True Then
            For Each frm_Help In My.Application.OpenForms
                If frm_Help.Name = "M060F" Then
                    If Not frm_Help.mAppExcel Is Nothing Then
                        ' -4143 is the Excel normal window state. Left, Top, Width and Height are
                        ' set only after leaving maximized or minimized.
                        frm_Help.mAppExcel.WindowState = -4143
                        ' If Excel already sits at or beyond the top-left corner it is only
                        ' resized. Otherwise it is moved to 0,0.
                        If frm_Help.mAppExcel.Left <= 0 And frm_Help.mAppExcel.Top <= 0 Then
                            ' Form pixel values are scaled by 0.75 for Excel. With Location.X 1000
                            ' and working height 1040, Width is 750 and Height 780.
                            frm_Help.mAppExcel.Width = Me.Location.X * 0.75
                            frm_Help.mAppExcel.Height = SystemInformation.WorkingArea.Height * 0.75
                        Else
                            Call Master_Close_Object(frm_Help.mAppExcel)
                            frm_Help.mAppExcel.Left = 0
                            frm_Help.mAppExcel.Top = 0
                            frm_Help.mAppExcel.Width = Me.Location.X * 0.75
                            frm_Help.mAppExcel.Height = SystemInformation.WorkingArea.Height * 0.75
                        End If
                        ' A failed activation is logged and swallowed so the layout change still
                        ' stands. Code 1 marks this branch and code 2 the other.
                        Try
                            'UPGRADE_WARNING: Couldn't resolve default property of object frm_Help.mAppExcel.Caption. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            AppActivate(frm_Help.mAppExcel.Caption)
                        Catch exc As Exception
                            Call Log(1, exc.Message, EventLogEntryType.Error)
                        End Try
                    End If
                    Exit For
                End If
            Next frm_Help
        Else
            For Each frm_Help In My.Application.OpenForms
                If frm_Help.Name = "M500F" Then
                    ' These stay 0 when no M500F is open, which selects the default sizing below.
                    intHelpWantedL = frm_Help.Left
                    intHelpWantedT = frm_Help.Top
                    intHelpWantedW = frm_Help.Width
                    intHelpWantedH = frm_Help.Height
                    Exit For
                End If
            Next frm_Help
            For Each frm_Help In My.Application.OpenForms
                If frm_Help.Name = "M060F" Then
                    If Not frm_Help.mAppExcel Is Nothing Then
                        frm_Help.mAppExcel.WindowState = -4143

                        ' All four are 0 only when M500F was not found. This sizes Excel like the
                        ' checked branch but leaves its position alone.
                        If intHelpWantedL = 0 And intHelpWantedT = 0 And intHelpWantedW = 0 And intHelpWantedH = 0 Then
                            frm_Help.mAppExcel.Width = Me.Location.X * 0.75
                            frm_Help.mAppExcel.Height = SystemInformation.WorkingArea.Height * 0.75
                        Else
                            ' Excel goes just right of M500F, scaled by 0.75. With Left 100 and
                            ' Width 500, Excel Left is 450.
                            frm_Help.mAppExcel.Left = (intHelpWantedL + intHelpWantedW) * 0.75
                            frm_Help.mAppExcel.Top = intHelpWantedT * 0.75
                            Call Master_Create_Object(frm_Help.mAppExcel)
                            frm_Help.mAppExcel.Height = intHelpWantedH * 0.75
                        End If
                        Try
                            'UPGRADE_WARNING: Couldn't resolve default property of object frm_Help.mAppExcel.Caption. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            AppActivate(frm_Help.mAppExcel.Caption)
                        Catch exc As Exception
                            Call Log(2, exc.Message, EventLogEntryType.Error)
                        End Try

                    End If
                    ' Only the first M060F is handled.
                    Exit For
                End If
            Next frm_Help
        End If


    End Sub

    'UPGRADE_WARNING: Event E900F.LocationChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub E900F_LocationChanged( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles Me.LocationChanged

        ' This repeats the SizeChanged body, so keep both in step.
        If blnShown Then
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Left. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Width. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            frmWork.Left = Me.Left - frmWork.Width
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Top. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            frmWork.Top = Me.Top
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            frmWork.Height = Me.Height
            ' tAppExcel is optional on frmWork. Without it only the form itself is moved.
            If Not frmWork.tAppExcel Is Nothing Then
                'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.WindowState. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If frmWork.tAppExcel.WindowState = -4143 Then
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Left. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Width. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    frmWork.tAppExcel.Left = (Me.Left * 0.75) - frmWork.tAppExcel.Width
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Top. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    frmWork.tAppExcel.Top = Me.Top * 0.75
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    frmWork.tAppExcel.Height = Me.Height * 0.75
                End If
            End If
        End If

    End Sub

    'UPGRADE_WARNING: Event E900F.SizeChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub E900F_SizeChanged( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles Me.SizeChanged

        ' This repeats the LocationChanged body, so keep both in step.
        If blnShown Then
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Left. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Width. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            frmWork.Left = Me.Left - frmWork.Width
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Top. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            frmWork.Top = Me.Top
            'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            frmWork.Height = Me.Height
            If Not frmWork.tAppExcel Is Nothing Then
                'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.WindowState. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If frmWork.tAppExcel.WindowState = -4143 Then
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Left. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Width. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    frmWork.tAppExcel.Left = (Me.Left * 0.75) - frmWork.tAppExcel.Width
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Top. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    frmWork.tAppExcel.Top = Me.Top * 0.75
                    'UPGRADE_WARNING: Couldn't resolve default property of object frmWork.tAppExcel.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    frmWork.tAppExcel.Height = Me.Height * 0.75
                End If
            End If
        End If

    End Sub

End Class
