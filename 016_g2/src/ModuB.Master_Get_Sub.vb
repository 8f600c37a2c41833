Partial Module ModuB

    Public Sub Master_Get_Sub(ByRef frm As Object, ByRef intSet As Short, ByRef intCou As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer)
        Dim e, intOpt As Short
        Dim Objct As Object
        Dim TabPageM As TabPage
        ' Searches the tabs for one whose Tag is bytKub, lngTbl and lngRec joined by vbCr; intCou
        ' is ByRef, so the caller gets the 1-based tab number (tab index intCou - 1).
        For intCou = 1 To frm.VSIF(0).TabPages.Count 'Tab
            If frm.VSIF(0).TabPages(intCou - 1).Tag = bytKub & vbCr & lngTbl & vbCr & lngRec Then
                frm.VSIF(0).SelectTab(intCou - 1)
                Exit For
            End If
        Next
        ' A loop that ends without Exit For leaves intCou at Count + 1. For example, with 3 tabs
        ' and no match, intCou is 4 and the new tab goes at index 3.
        If intCou > frm.VSIF(0).TabPages.Count Then
            e = 0
            intCou = frm.VSIF(0).TabPages.Count + 1
            TabPageM = New TabPage
            TabPageM.Name = "TabPage" & intCou
            frm.VSIF(0).TabPages.Add(TabPageM)
            frm.VSIF(0).SelectTab(intCou - 1)
            ' Each listed table number calls its own show routine for the new tab, with e set to 0
            ' and a caption from Master_Caption.
            Select Case lngTbl
                Case 2000
                    Call M000Sho(frm, bytKub, lngTbl, lngRec, e, Master_Caption(bytKub, lngTbl, lngRec))
                Case 2010
                    Call M010Sho(frm, bytKub, lngTbl, lngRec, e, Master_Caption(bytKub, lngTbl, lngRec))
                Case 2020
                    Call M020Sho(frm, bytKub, lngTbl, lngRec, e, Master_Caption(bytKub, lngTbl, lngRec))
                Case 2030
                Case 2040
                    Call M040Sho(frm, bytKub, lngTbl, lngRec, e, Master_Caption(bytKub, lngTbl, lngRec))
                Case 2050
                    Call M050Sho(frm, bytKub, lngTbl, lngRec, e, Master_Caption(bytKub, lngTbl, lngRec))
                Case 2060
                    Call M060Sho(frm, bytKub, lngTbl, lngRec, e, Master_Caption(bytKub, lngTbl, lngRec))
            End Select
        End If
        Objct = Nothing
        ' With intSet = -2, this looks for an open form whose name starts with "M" (M500F
        ' excluded) and whose bytKub, lngTbl and lngRec match the selected tab's Tag.
        If intSet = -2 Then
            For Each Objct In My.Application.OpenForms
                If Objct.Name = "M500F" Then
                ElseIf Left(Objct.Name, 1) = "M" Then
                    If Objct.bytKub & vbCr & Objct.lngTbl & vbCr & Objct.lngRec =
                    frm.VSIF(0).TabPages(intCou - 1).Tag Then
                        Exit For
                    End If
                End If
            Next
            intOpt = Option_Value_Get(Objct.Option_Renamed)
            ' An option value of 1 is set to 0 and read back. The "(選択中)" prefix is added only if
            ' the read-back gives 0; any other starting value adds the prefix at once.
            If intOpt = 1 Then
                intOpt = 0
                Call Option_Value_Set(Objct.Option_Renamed, intOpt)
                intOpt = Option_Value_Get(Objct.Option_Renamed)
                If intOpt = 0 Then
                    frm.VSIF(0).TabPages(intCou - 1).Text =
                    "(選択中)" & frm.VSIF(0).TabPages(intCou - 1).Text
                End If
            Else
                frm.VSIF(0).TabPages(intCou - 1).Text =
                "(選択中)" & frm.VSIF(0).TabPages(intCou - 1).Text
            End If
            For Each Objct In My.Application.OpenForms
                If Objct.Name = "E900F" Then
                    ' On E900F, the Tag of the chosen option is True only while Option_Value_Set
                    ' runs, and is cleared before mode_button.
                    Objct.Option_Renamed(intOpt).Tag = True
                    Call Option_Value_Set(Objct.Option_Renamed, intOpt)
                    Objct.Option_Renamed(intOpt).Tag = ""
                    Call mode_button(Objct)
                End If
            Next
        End If
        ' Runs on every path, whether the tab was found or newly added.
        Call Master_Get_Set(frm, -1, intSet)
    End Sub

End Module
