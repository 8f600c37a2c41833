' Sets the check marks and visibility of this form's menu items just before each menu opens,
' reading saved settings or the state of open child forms. The view-menu handlers scan the open
' forms to pick the one form that supplies that state. A form whose name starts with H, J or T, or
' a visible M form, ends the scan at once; otherwise the last other form seen is chosen. The
' window menu rebuilds its list of MDI children on every opening and tags each item with the
' child's handle so the click handler can find that child again.
Partial Class N100F
    Inherits System.Windows.Forms.Form

    Public WithEvents menuStrip As System.Windows.Forms.MenuStrip

    Private Sub m02_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles m02.DropDownOpening
        ' These check marks come from the saved settings, not from the live controls, so they show
        ' whatever was last stored.
        m02m0200.Checked = My.Settings.N100F_ToolStripPanel_Visible
        m02m0201.Checked = My.Settings.N100F_StatusBar_Visible
        m02m0202.Checked = My.Settings.N100F_SSListBar_Visible
    End Sub
    Private Sub m0210_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles m0210.Opening
        Dim iView As Int16, f As Object = Nothing, p As System.Windows.Forms.ListView
        Dim sForm As String = "N100F", sLeft As String
        Dim sp As System.Windows.Forms.SplitContainer

        ' Example: with N100F, E000F and an H form open, reaching the H form sets sForm to "" and
        ' leaves f on that form, so Case Else reads the H form's view.
        For Each f In My.Application.OpenForms
            If f.Name <> sForm Then
                sLeft = Strings.Left(f.Name, 1)
                If sLeft = "H" OrElse sLeft = "J" OrElse sLeft = "T" Then
                    sForm = ""
                    Exit For
                ElseIf sLeft = "M" Then
                    If f.Visible = True Then
                        sForm = ""
                        Exit For
                    End If
                Else
                    sForm = f.Name
                End If
            End If
        Next f
        Select Case sForm
            Case "N100F"
            Case "E000F"
                ' E000F state is read from the active child when it is an E000F (the form a click acts on),
                ' else from the open form named E000F.
                f = If(ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild.Name = sForm, ActiveMdiChild, My.Application.OpenForms(sForm))
                Dim iInd As Int16
                ' The selected index picks both the tab and the controls inside it by name. For
                ' example, index 2 looks up "SplitContainer2" and then "ListView2", so renaming
                ' either control breaks this lookup.
                iInd = f.VSIT(0).SelectedIndex
                sp = f.TabControl1.TabPages(iInd).Controls("SplitContainer" & iInd.ToString)
                p = sp.Panel2.Controls("ListView" & iInd.ToString)
                iView = p.View
                m02m0220.Checked = Not (sp.Panel1Collapsed)
            Case "O000F"
                f = If(ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild.Name = sForm, ActiveMdiChild, My.Application.OpenForms(sForm))
                iView = f.ListView(0).View
            ' These forms leave iView at 0, so only the first view item ends up checked.
            Case "E100F", "E200F", "E300F", "E400F", "E500F", "F100F", "F200F"
            Case Else
                Select Case Strings.Left(f.Name, 1)
                Case "H"
                    Dim iInd As Int16
                    iInd = f.VSIT(0).SelectedIndex
                    p = DirectCast(f.TabControl1.TabPages(iInd).Controls("ListView" & iInd.ToString), System.Windows.Forms.ListView)
                    iView = p.View
                Case "J"
                    iView = f.ListView(0).View
                Case "T"
                    iView = f.ListView(f.intInd).View
            End Select
        End Select
        ' iView holds a ListView View value: 0 LargeIcon, 1 Details, 2 SmallIcon, 3 List. A Tile
        ' view (4) leaves all four items unchecked.
        m02m0211.Checked = (iView = 0)
        m02m0212.Checked = (iView = 2)
        m02m0213.Checked = (iView = 3)
        m02m0214.Checked = (iView = 1)
    End Sub
    Private Sub m0250_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim f As Object = Nothing
        Dim sForm As String = "N100F"
        Dim sLeft As String
        For Each f In My.Application.OpenForms
            If f.Name <> sForm Then
                sLeft = Strings.Left(f.Name, 1)
                If sLeft = "H" OrElse sLeft = "J" OrElse sLeft = "T" Then
                    sForm = ""
                    Exit For
                ElseIf sLeft = "M" Then
                    If f.Visible = True Then
                        sForm = ""
                        Exit For
                    End If
                Else
                    sForm = f.Name
                End If
            End If
        Next f
        Select Case sForm
            Case "N100F"
            Case "E000F"
                ' Here the state comes from the active child, and only an intDisp of 0 or 1 checks
                ' an item.
                f = ActiveMdiChild
                m02m0251.Checked = (f.intDisp = 0)
                m02m0252.Checked = (f.intDisp = 1)
        End Select
    End Sub
    Private Sub m0309_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' The item is hidden each time the menu opens.
        m03m0390.Visible = False
    End Sub
    Private Sub m04m04_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Object
        For Each f In My.Application.OpenForms
            ' The Tag holds the handle stored by m04_DropDownOpening, so a child is matched by its
            ' window handle, not by its title.
            If f.Name <> "N100F" AndAlso f.MdiParent IsNot Nothing AndAlso sender.Tag = f.Handle Then
                f.Activate()
                Exit For
            End If
        Next f
    End Sub
    Private Sub m04_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles m04.DropDownOpening
        Dim f As Boolean, i As Int16
        Dim m04 As System.Windows.Forms.ToolStripMenuItem = CType(menuStrip.Items("m04"), System.Windows.Forms.ToolStripMenuItem)
        ' The scan restarts after every removal because removing an item shifts the later indices.
        ' It ends only after a full pass removes nothing, which leaves the separator and every
        ' dynamic item gone and the fixed items up to "m04m0403" in place.
        Do While f = False
            f = True
            For i = 0 To m04.DropDownItems.Count - 1
                If m04.DropDownItems(i).Name = "ToolStripSeparator1" Then
                    m04.DropDownItems.Remove(m04.DropDownItems(i))
                    f = False
                    Exit For
                Else
                    If m04.DropDownItems(i).Name > "m04m0403" Then
                        m04.DropDownItems.Remove(m04.DropDownItems(i))
                        f = False
                        Exit For
                    End If
                End If
            Next i
        Loop
        Dim fc As Object
        Dim k As Int16 = 3, mItem As System.Windows.Forms.ToolStripMenuItem
        Dim shpt As System.Windows.Forms.ToolStripSeparator
        For Each fc In My.Application.OpenForms
            If fc.Name <> "N100F" AndAlso fc.MdiParent IsNot Nothing Then
                ' k starts at 3, so the separator is added just once, before the first child.
                ' Children are then numbered from 04, for example "m04m0404" and "m04m0405". These
                ' names sort above "m04m0403", so the next opening removes them.
                If k = 3 Then
                    shpt = New System.Windows.Forms.ToolStripSeparator
                    shpt.Name = "ToolStripSeparator1"
                    m04.DropDownItems.Add(shpt)
                End If

                k += 1
                mItem = New System.Windows.Forms.ToolStripMenuItem
                mItem.Name = "m04m04" & k.ToString("00")
                mItem.Text = fc.text
                mItem.Tag = fc.Handle
                If ActiveMdiChild Is fc Then
                    mItem.Checked = True
                End If
                m04.DropDownItems.Add(mItem)
                ' The items are recreated on each opening, so each new item gets its own handler.
                AddHandler mItem.Click, AddressOf m04m04_Click
            End If
        Next fc
    End Sub
    Private Sub p01_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles p01.Opening
        ' This item is hidden on every opening of the popup.
        p01m0231.Visible = False
    End Sub
    Private Sub p02_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles p02.Opening
        p02m0231.Visible = False
    End Sub

End Class
