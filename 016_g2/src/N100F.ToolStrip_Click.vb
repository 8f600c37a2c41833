' Routes a toolbar click to menu handling. The clicked item's name is split into five menu codes,
' which are saved in settings. The open forms are then scanned to pick a target, and the codes are
' passed either to N100B.N100Mnu for this form or to another form's Fmnu method. The settings are
' written first, so every branch reads the same codes.
Imports g2
Partial Friend Class N100F
    Inherits System.Windows.Forms.Form
    Private Sub ToolStrip_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles _
            t00m0000.Click, _
            t00m0001.Click, _
            t00m0002.Click, _
            t00m0003.Click, _
            t00m0009.Click, _
            t00m0010.Click, _
            t01m0102.Click, _
            t01m0103.Click, _
            t01m0105.Click, _
            t01m0106.Click, _
            t01m0120.Click, _
            t02m0203.Click, _
            t07m0700.Click, _
            t07m0701.Click, _
            t07m0705.Click, _
            t05m0500.Click

        Dim frm
        Dim nextMnu As String

        ' Each two-character slice of the name becomes a number. For t01m0102, Menu0 gets 1 from
        ' "01" and Menu1 gets 2 from "02"; slices past the end of the eight-character name are
        ' empty, so Menu2 to Menu4 get 0. The first four characters are not read.
        My.Settings.N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
        My.Settings.N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
        My.Settings.N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
        My.Settings.N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
        My.Settings.N100F_Menu4 = Val(Mid(sender.Name, 13, 2))


        '需要判斷第一碼是否為 "J" or "T" or "H"

        nextMnu = "N100F"
        ' Each form that is not skipped overwrites nextMnu, so the last one in OpenForms order
        ' decides. An H, J or T form, or a visible M form other than M500F and M900F, clears
        ' nextMnu and stops the scan. A form whose name equals nextMnu at that moment is passed
        ' over.
        For Each frm In My.Application.OpenForms
            If frm.Name <> nextMnu Then
                Select Case Microsoft.VisualBasic.Left(frm.Name, 1)
                    Case "H", "J", "T"
                        nextMnu = ""
                        Exit For
                    Case "M"
                        Select Case frm.Name
                            Case "M500F"
                            Case "M900F"
                            Case Else
                                If frm.Visible = True Then
                                    nextMnu = ""
                                    Exit For
                                End If
                        End Select
                    Case "E"
                        Select Case frm.Name
                            Case "E900F"
                            Case Else
                                nextMnu = frm.Name
                        End Select
                    Case Else
                        nextMnu = frm.Name
                End Select
            End If
        Next
        ' An empty nextMnu falls through to Case Else.
        Select Case nextMnu
            Case "N100F"
                N100B.N100Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            Case "E000F", "O000F"
                ' Without an active MDI child, frm is still the form the scan reached last.
                If Not IsNothing(ActiveMdiChild) Then frm = ActiveMdiChild
                frm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            Case "E100F", "E200F", "E300F", "E310F", "E400F", "E410F", "E500F", "F100F", "F102F"
                actFrm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                '2003/07/21 E000F 新增
            Case "F200F"
                actFrm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            Case Else
                ' frm.Name here is the name of the form the scan ended on, so a scan stopped by an
                ' H, J or T form, or a visible M form, sends the codes to actFrm.
                Select Case Microsoft.VisualBasic.Left(frm.Name, 1)
                    Case "H", "J", "M", "T"
                        actFrm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                    Case Else
                        If Not IsNothing(ActiveMdiChild) Then frm = ActiveMdiChild
                        frm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                End Select

        End Select

    End Sub

End Class
