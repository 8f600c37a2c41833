' Keeps a two-state option in step between a host form's selected tab and the open master form
' (M000F–M060F) whose key matches that tab's Tag. mode_change works from the "M500F" host: it
' pushes the caller's option value to the matching form and adopts whatever value that form ends
' up holding. It then refreshes the caller's buttons, adds or strips the tab-title prefix, and
' reloads data for value 1. mode_switch works from the "E900F" host: it copies the newly selected
' tab's form value into the host's option group. Each routine acts on the first host form with
' that name only.
Partial Module ModuB
    Public Sub mode_change(ByRef frm)
        Dim intOptionOld As Short
        Dim w As Object
        Dim f As Object

        ' The caller's value as it stands on entry; it is overwritten only if the matched form
        ' ends up holding a different value.
        intOptionOld = Option_Value_Get(frm.Option_Renamed)

        For Each w In My.Application.OpenForms
            If w.Name = "M500F" Then
                For Each f In My.Application.OpenForms
                    Select Case f.Name
                        Case "M000F", "M010F", "M020F", "M030F", "M040F", "M050F", "M060F"
                            ' The Tag key is kub, tbl and rec joined by carriage returns, so 1, 5,
                            ' 20 must equal "1" & vbCr & "5" & vbCr & "20".
                            If CStr(f.bytKub) & vbCr & CStr(f.lngTbl) & vbCr & CStr(f.lngRec) = w.VSIF(0).TabPages(w.VSIF(0).SelectedIndex).Tag Then
                                Option_Value_Set(f.Option_Renamed, intOptionOld)
                                ' If the form does not hold the pushed value after the set, its
                                ' value wins and is written back to frm.
                                If intOptionOld <> Option_Value_Get(f.Option_Renamed) Then
                                    intOptionOld = Option_Value_Get(f.Option_Renamed)
                                    Option_Value_Set(frm.Option_Renamed, intOptionOld)
                                End If
                                Exit For
                            End If

                    End Select
                Next f

                ' This also runs when no form matched, with intOptionOld still holding the
                ' caller's value.
                mode_button(frm)
                Select Case intOptionOld
                    Case 0
                        ' Substring(5) strips the five-character "(編集中)" prefix that case 1 adds,
                        ' only when the title currently starts with it.
                        If w.VSIF(0).TabPages(w.VSIF(0).SelectedIndex).Text.StartsWith("(編集中)") Then
                            w.VSIF(0).TabPages(w.VSIF(0).SelectedIndex).Text = w.VSIF(0).TabPages(w.VSIF(0).SelectedIndex).Text.Substring(5)
                        End If
                    Case 1
                        w.VSIF(0).TabPages(w.VSIF(0).SelectedIndex).Text = "(編集中)" & w.VSIF(0).TabPages(w.VSIF(0).SelectedIndex).Text

                        ' Master forms are reloaded with (-1, -1) and any other work form with
                        ' (-1, 0).
                        Select Case frm.frmWork.Name
                            Case "M000F", "M010F", "M020F", "M030F", "M040F", "M050F", "M060F"
                                Master_Get_Set(frm, -1, -1)
                            Case Else
                                Master_Get_Set(frm, -1, 0)
                        End Select
                End Select
                Exit For
            End If
        Next w

    End Sub

    Public Sub mode_check(ByRef frm As Object, ByRef intSet As Short)

    End Sub

    Public Sub mode_switch(ByRef frm As Object, ByRef OldTab As Short, ByRef NewTab As Short)
        Dim w As Object
        Dim f As Object
        Dim intTBL As Short

        For Each w In My.Application.OpenForms
            If w.Name = "E900F" Then
                For Each f In My.Application.OpenForms
                    Select Case f.Name
                        Case "M000F", "M010F", "M020F", "M030F", "M040F", "M050F", "M060F"
                            ' The key is compared against the tab being switched to.
                            If frm.VSIF(0).TabPages(NewTab).Tag = (CStr(f.bytKub) & vbCr & CStr(f.lngTbl) & vbCr & CStr(f.lngRec)) Then
                                intTBL = Option_Value_Get(f.Option_Renamed)
                                ' The option's Tag is True only while Option_Value_Set runs, then
                                ' reset to an empty string.
                                w.Option_Renamed(intTBL).Tag = True
                                Option_Value_Set(w.Option_Renamed, intTBL)
                                w.Option_Renamed(intTBL).Tag = ""
                                Exit For
                            End If

                    End Select
                Next f

                ' The buttons are refreshed on the host form here, not on frm.
                mode_button(w)
                Exit For
            End If
        Next w

    End Sub
End Module
