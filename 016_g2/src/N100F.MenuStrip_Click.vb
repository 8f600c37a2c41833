' Handles this form's menu strip. When one dropdown opens, its items whose names carry "06" at
' characters 7–8 are hidden and disabled, and all others are shown. A shared click handler splits
' the clicked item's name into five numbers and stores them in settings before anything else runs.
' It then scans the open forms to choose a receiver: N100Mnu for this form, or the Fmnu of the
' active MDI child, the found form or actFrm, each passed those stored numbers.
Partial Class N100F
    Inherits System.Windows.Forms.Form

    Private Sub p12m0313_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles p12m0313.DropDownOpening
        With Me.p12m0313
            For i As Integer = 0 To .DropDownItems.Count - 1
                With .DropDownItems(i)
                    ' Substring is zero-based, so "p12m0306" yields "06". A name shorter than
                    ' eight characters throws.
                    Select Case Me.p12m0313.DropDownItems(i).Name.Substring(6, 2)
                        Case "06"
                            .Enabled = False
                            .Visible = False
                        Case Else
                            .Enabled = True
                            .Visible = True
                    End Select
                End With
            Next i
        End With
    End Sub

    Private Sub MenuStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles m00m0000.Click, m00m0001.Click, m00m0002.Click, m00m0003.Click, m00m0004.Click, m00m0005.Click, m00m0008.Click _
        , m00m0009.Click, m00m0010.Click, m00m0030.Click, m01m0102.Click, m01m0103.Click, m01m0105.Click, m01m0106.Click, m01m0110.Click _
        , m01m0111.Click, m01m0116.Click, m01m0117.Click, m01m0118.Click, m01m0112.Click, m01m0113.Click, m01m0114.Click, m01m0115.Click, m01m0120.Click _
        , m02m0200.Click, m02m0201.Click, m02m0202.Click, m02m0203.Click, m02m0240.Click, m06m0600.Click, m06m0601.Click, m06m0602.Click, m06m0603.Click _
        , m06m0604.Click, m07m0700.Click, m07m0701.Click, m07m0705.Click, m07m0706.Click, m07m0707.Click, m04m0400.Click, m04m0401.Click, m04m0402.Click _
        , m04m0403.Click, m05m0500.Click, m05m0501.Click, m05m0502.Click, m05m0503.Click, m02m0211.Click, m02m0212.Click, m02m0213.Click, m02m0214.Click

        Dim MenuCalled As String
        Dim MenuName As Object = Nothing

        ' Mid is one-based. For "m01m0102" the parts are "01", "02" and then "" past the end. Val
        ' turns these into 1, 2, 0, 0, 0.
        My.Settings.N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
        My.Settings.N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
        My.Settings.N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
        My.Settings.N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
        My.Settings.N100F_Menu4 = Val(Mid(sender.Name, 13, 2))

        ' Starts as this form's own name. The scan below may replace it with another form's name
        ' or clear it to "".
        MenuCalled = "N100F"
        For Each MenuName In My.Application.OpenForms
            If MenuName.Name <> MenuCalled Then
                Select Case Strings.Left(MenuName.Name, 1)
                    Case "H", "J", "T"
                        MenuCalled = ""
                        Exit For
                    Case "M"
                        If MenuName.Name = "M500F" Then Continue For
                        If MenuName.Name = "M900F" Then Continue For
                        ' Hidden M forms leave the target unchanged.
                        If MenuName.Visible = True Then
                            MenuCalled = ""
                            Exit For
                        End If
                    Case "E"
                        If MenuName.Name = "E900F" Then Continue For
                        ' The scan continues, so the last matching form in OpenForms wins.
                        MenuCalled = MenuName.Name
                    Case Else
                        MenuCalled = MenuName.Name
                End Select
            End If
        Next
        Select Case MenuCalled
            Case "N100F"
                Call N100Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            Case "E000F", "O000F"
                ' Falls back to the form found by the scan when no MDI child is active.
                If Not IsNothing(Me.ActiveMdiChild) Then MenuName = Me.ActiveMdiChild
                MenuName.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            Case "E100F", "E200F", "E300F", "E310F", "E400F", "E410F", "E500F", "F100F", "F102F", "F200F"
                actFrm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            Case Else
                ' Reached when the target was cleared or holds an unlisted name. MenuName is then
                ' the form that stopped the scan, or the last open form.
                Select Case Strings.Left(MenuName.Name, 1)
                    Case "H", "J", "T", "M"
                        actFrm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                    Case Else
                        If Not IsNothing(Me.ActiveMdiChild) Then MenuName = Me.ActiveMdiChild
                        MenuName.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                End Select
        End Select

    End Sub

End Class
