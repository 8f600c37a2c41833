' Routes clicks from the listed context-menu items to the form that should handle them. The item's
' name is split into five two-digit codes, which are stored in My.Settings. The open forms are
' then scanned to pick a key: a form starting with H, J or T, or a visible M form other than M500F
' or M900F, empties it. Otherwise the key becomes the last other form's name, or stays N100F. That
' key decides whether N100Mnu runs here or another form's late-bound Fmnu method gets the codes.
Partial Class N100F
    Inherits System.Windows.Forms.Form

    Public Sub ContextMenuStrip_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles p01m0102.Click, p01m0103.Click, _
        p01m0105.Click, _
        p01m0106.Click, _
        p01m0107.Click, _
                p01m0140.Click, _
        p01m0110.Click, _
        p01m0111.Click, _
        p01m0116.Click, _
                     p01m0009.Click, _
             p01m0010.Click, _
        p01m0203.Click, _
        p01m0210.Click, _
        p01m0231.Click, _
                        p03m0101.Click, _
        p03m0102.Click, _
        p03m0103.Click, _
        p03m0108.Click, _
        p03m0109.Click, _
        p03m0231.Click, _
        p03m0232.Click, _
        p03m0233.Click, _
                        p04m0107.Click, _
             p04m0140.Click, _
             p04m0203.Click, _
             p04m0240.Click, _
             p04m0231.Click, _
                                     p09m0170.Click, _
             p09m0171.Click, _
                                   p10m0140.Click, _
             p10m0141.Click, _
                                         p10m0109.Click

        Dim Fmnu
        ' Characters 5 to 14 of the name form five two-character pairs; for p01m0102, Menu0 is 1,
        ' Menu1 is 2, and the later pairs fall past the end of the name.
        My.Settings.N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
        My.Settings.N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
        My.Settings.N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
        My.Settings.N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
        My.Settings.N100F_Menu4 = Val(Mid(sender.Name, 13, 2))

        Dim k As String = "N100F"
        ' After the loop, Fmnu still holds the form where Exit For stopped, or else the last form
        ' listed, and later branches fall back to it.
        For Each Fmnu In My.Application.OpenForms
            If Fmnu.Name <> k Then
                Select Case Microsoft.VisualBasic.Left(Fmnu.Name, 1)
                    Case "H", "J", "T"
                        k = "" : Exit For
                    Case "M"
                        ' M500F, M900F and hidden M forms leave the key unchanged.
                        If Fmnu.Name = "M500F" Then
                        ElseIf Fmnu.Name = "M900F" Then
                        Else
                            If Fmnu.Visible = True Then
                                k = "" : Exit For
                            End If
                        End If
                    Case "E"
                        If Fmnu.Name = "E900F" Then
                        Else
                            k = Fmnu.Name
                        End If
                    Case Else
                        k = Fmnu.Name
                End Select
            End If
        Next
        Select Case k
            Case "N100F" : N100Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)


            Case "E000F", "O000F"
                ' Each target must have a public Fmnu method taking the five codes, because the
                ' call is late-bound on Object.
                If Not IsNothing(ActiveMdiChild) Then Fmnu = ActiveMdiChild

                Fmnu.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            ' These forms, like F200F below, are reached through actFrm rather than the form found
            ' in the scan.
            Case "E100F", "E200F", "E300F", "E310F", "E400F", "E410F", "E500F", "F100F", "F102F"
                Fmnu = actFrm
                Fmnu.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            Case "F200F"
                Fmnu = actFrm
                Fmnu.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)

            Case Else
                ' An empty key arrives here with Fmnu being the form that ended the scan, so its
                ' first letter sends H, J, M and T cases to actFrm.
                Select Case Microsoft.VisualBasic.Left(Fmnu.Name, 1)
                    Case "H", "J", "M", "T"
                        Fmnu = actFrm
                        Fmnu.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)

                    Case Else
                        If Not IsNothing(ActiveMdiChild) Then Fmnu = ActiveMdiChild
                        Fmnu.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                End Select
        End Select
    End Sub
End Class
