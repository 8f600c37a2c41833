' Handles mouse events on the form's labels and on Sheet0, and page changes on TabControl1. Labels
' and panels on Sheet0 carry an item number in Tag. A double-click hands that number to
' OLE_File/OLE_Edit; a right-click stores it in intInd and sets N100F.actFrm before K000_FJMnu
' builds the context menu. A page change first adjusts the buttons of an open E900F form, then
' does page-specific work. Page 0 reopens the workbook in the current TabControl2 frame, page 1
' refreshes data and trees, and page 2 calls F100Grf. The shared state used here includes intInd,
' lngMID, blnSC1SD, intCmbCha and strGet/strPut/strSet.
Imports Microsoft.Office.Interop
Imports Compat = Microsoft.VisualBasic.Compatibility
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Friend Class F100F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tag selects the temp workbook, e.g. Tag 3 gives "temp3.xls". The label is hidden and
    ''' OLE_Edit runs only when OLE_File returns True.
    ''' </summary>
    Public Sub newLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f001 As Integer

        f001 = sender.tag
        If Not OLE_File(Me, "temp" & f001 & ".xls", sender.Visible) Then
        Else
            sender.Visible = False
            If OLE_Edit(Me, f001) Then
            End If
        End If

    End Sub
    Public Sub newLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim intFC1 As Integer

        intFC1 = sender.tag
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            ' intInd and N100F.actFrm must be set before K000_FJMnu so the menu works on this form
            ' and this item; the left button does nothing.
            Case Windows.Forms.MouseButtons.Right
                intInd = intFC1
                N100F.actFrm = Me
                K000_FJMnu(Me)
        End Select

    End Sub
    Public Sub Sheet_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDown

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                TabControl2.Focus()

            Case Windows.Forms.MouseButtons.Right
                Dim f01 As Control

                ' Only panels whose Name is "ole_panel" plus their own Tag count. The hit test
                ' includes the edges, so a panel at Left 10 with Width 100 matches X from 10 to
                ' 110. Each matching panel sets intInd and shows p09 at the click point.
                For Each f01 In sender.Controls
                    If TypeOf f01 Is Panel Then
                        If f01.Name = "ole_panel" & f01.Tag Then
                            If e.X >= f01.Left And e.X <= f01.Left + f01.Width AndAlso e.Y >= f01.Top And e.Y <= f01.Top + f01.Height Then
                                intInd = CInt(f01.Tag)

                                N100F.actFrm = Me
                                K000_FJMnu(Me)

                                N100F.p09.Show(sender, e.X, e.Y)

                            End If
                        End If
                    End If
                Next

        End Select

    End Sub
    Public Sub Sheet_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDoubleClick
        Dim f1 As Object
        Dim f01 As Control, f02 As Integer


        ' When TabControl1.Tag is True, the double-click is forwarded to the handler of button 37
        ' on the first open E900F form. Otherwise the panel under the cursor is opened with
        ' OLE_Edit.
        If TabControl1.Tag = True Then
            For Each f1 In My.Application.OpenForms
                If f1.Name = "E900F" Then
                    f1.Command_Renamed_Click(f1.Command_Renamed.Item(37), _
                                     New System.EventArgs())
                    Exit For
                End If
            Next

        Else
            For Each f01 In sender.Controls
                If TypeOf f01 Is Panel Then
                    If f01.Name = "ole_panel" & f01.Tag Then
                        If e.X >= f01.Left And e.X <= f01.Left + f01.Width AndAlso e.Y >= f01.Top And e.Y <= f01.Top + f01.Height Then
                            f02 = f01.Tag

                            If Not OLE_Edit(Me, f02) Then
                            Else
                            End If

                        End If
                    End If
                End If
            Next
        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TabControl1.SelectedIndexChanged
        Dim blnFl As Boolean
        Dim mob As Object
        Dim intUFI As Integer
        Dim intS As Short, aa As Panel
        Dim axF As AxDSOFramer.AxFramerControl
        Dim tbp1 As TabPage_Parameter
        Dim intSta As Integer, intSel As Integer

        ' Only the first form named E900F is changed. Buttons 20, 21, 22, 24, 25, 30 and 40 are
        ' hidden first, so each page case only turns on what that page needs.
        For Each mob In My.Application.OpenForms
            If mob.Name = "E900F" Then
                mob.Command_Renamed(20).visible = False
                mob.Command_Renamed(21).visible = False
                mob.Command_Renamed(22).visible = False
                mob.Command_Renamed(24).visible = False
                mob.Command_Renamed(25).visible = False
                mob.Command_Renamed(30).visible = False
                mob.Command_Renamed(40).visible = False

                Select Case sender.SelectedIndex
                    Case 0
                        mob.Command_Renamed(24).Text = "挿入"
                        mob.CheckBox3.visible = False
                        mob.ComboBox1.visible = False
                        mob.Command_Renamed(8).visible = False
                        mob.Command_Renamed(45).Visible = True

                    Case 1
                        mob.CheckBox3.visible = True
                        mob.ComboBox1.visible = True
                        mob.Command_Renamed(8).visible = True
                        mob.Command_Renamed(24).visible = True
                        mob.Command_Renamed(25).visible = True
                        intSel = Me.TabControl4.SelectedIndex
                        ' Button 24 reads "数量更新" only when TabControl4 is on page 1 and
                        ' SplitContainer1.Tag converts to 3; in every other case it reads "挿入".
                        Select Case intSel
                            Case 1
                                intSta = CInt(Me.SplitContainer1.Tag)
                                Select Case intSta
                                    Case 3
                                        mob.Command_Renamed(24).Text = "数量更新"
                                    Case Else
                                        mob.Command_Renamed(24).Text = "挿入"
                                End Select

                            Case Else
                                mob.Command_Renamed(24).Text = "挿入"
                        End Select

                        ' Buttons 30 and 40 appear only when strGet or strPut is non-empty, and
                        ' each one keeps its string in Tag.
                        If Len(strGet) > 0 Then
                            mob.Command_Renamed(30).tag = strGet
                            mob.Command_Renamed(30).visible = True
                        End If
                        If Len(strPut) > 0 Then
                            mob.Command_Renamed(40).tag = strPut
                            mob.Command_Renamed(40).visible = True
                            mob.Command_Renamed(40).Text = strSet
                        End If

                        mob.Command_Renamed(45).visible = False

                    Case 2
                        mob.Command_Renamed(24).Text = "挿入"
                        mob.CheckBox3.visible = True
                        mob.ComboBox1.visible = True
                        mob.Command_Renamed(8).visible = True
                        mob.Command_Renamed(45).visible = False



                End Select

                Exit For
            End If
        Next


        ' Page 0 re-reads the parameters of the current TabControl2 page and copies lngMID. The
        ' framer is then closed and reopened on strFile, inside a folder under the temp path built
        ' from Manufacturer and the product name. Controls are found by index suffix, e.g. index 2
        ' needs "Panel2" holding "AxFramer2", so both must exist under those names.
        If sender.SelectedIndex = 0 Then
            intUFI = TabControl2.SelectedIndex
            tbp1 = New ModuB.TabPage_Parameter
            Call TabPageArray_Get(intUFI, tbp1)
            lngMID = tbp1.lngMID
            intS = tbp1.intSheet
            aa = CType(TabControl2.TabPages(intUFI).Controls("Panel" & intUFI), Panel)
            axF = CType(aa.Controls("AxFramer" & intUFI), AxDSOFramer.AxFramerControl)
            axF.Close()

            axF.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & tbp1.strFile, True, "Excel.Sheet", "", "")
            axF = Nothing
            aa = Nothing
        End If

        Select Case sender.SelectedIndex

            Case 0
            Case 1
                ' blnSC1SD ensures the saved splitter distance is applied only on the first visit
                ' to page 1.
                If blnSC1SD = False Then
                    blnSC1SD = True
                    SplitContainer1.SplitterDistance = My.Settings.F100F_SplitContainer1_SplitterDistance
                End If
                ' blnFl is local and starts False, so F100Ini, F100Col and the refresh under
                ' intCmbCha 0 run only if F100Kou leaves it True.
                If F100Kou(Me, blnFl) Then
                End If
                If blnFl Then
                    If F100Ini(Me) Then
                        If F100Col(Me, sngCol) Then
                        End If
                    End If
                End If

                ' With intCmbCha 0, the selection and version are refreshed only when blnFl is
                ' True. With -1, tree 0 is always rebuilt from T0, T1 and T2, and the flag is
                ' reset to 0 so the rebuild happens once. Any other value does nothing here.
                Select Case intCmbCha
                    Case 0
                        If blnFl Then
                            F100TreSel(Me)
                            F100Ver(Me, 0)
                            Select Case Me.TabControl4.SelectedIndex
                                Case 1
                                    ' When TabControl4 is on page 1, the active row of FpSpread1's
                                    ' first sheet is passed to F100ProGet.
                                    Dim AShe1 As SheetView = Me.FpSpread1.Sheets.Item(0)
                                    F100ProGet(Me, AShe1.ActiveRowIndex)
                                Case Else
                            End Select
                        End If
                    Case -1
                        Me.TreeView(0).Nodes.Clear()
                        F100Tre(Me, 0, "T0")
                        F100Tre(Me, 0, "T1")
                        F100Tre(Me, 0, "T2")
                        F100TreSel(Me)
                        F100Ver(Me, 0)
                        Select Case Me.TabControl4.SelectedIndex
                            Case 0
                            Case 1
                                Dim AShe1 As SheetView = Me.FpSpread1.Sheets.Item(0)
                                F100ProGet(Me, AShe1.ActiveRowIndex)
                        End Select
                        intCmbCha = 0
                End Select
            Case 2
                ' Page 2 only calls F100Grf; its buttons were already set in the E900F loop above.
                F100Grf(Me)
        End Select

    End Sub

End Class
