' Handles this form's main menu, toolbar, context menus, combo boxes and command buttons. Most
' click handlers turn the clicked item's Name into five two-digit numbers, save them as
' My.Settings N100F_Menu0 to N100F_Menu4, and pass them with actFrm to T000Mnu, so an item's name
' acts as its command code. Opening handlers set check marks and visibility just before a menu
' shows, using settings, the active form's first list view, and the shared intMode, intTool and
' intData state. The intData property keeps the m07 check marks in step with its value and passes
' it on to N100F while intMode is 0. Combo changes rebuild list view 0 through T000Lst, but only
' while this form is active.
Partial Friend Class T000F
    Inherits System.Windows.Forms.Form
    Public WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Public WithEvents _StatusBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _StatusBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Public WithEvents _StatusBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel

    '----------------------------------------------------------------------------
	Public Property intData() As Object
		Get
			Return vintData
		End Get
		Set(ByVal Value As Object)
			' The value is stored first so the checks below read the new value. With intData 0,
			' intTool 0 checks only m07m0700 and intTool 1 checks only m07m0701. With intData 1,
			' only m07m0705 is checked. Any other intData value, such as 2, clears all three.
			vintData = Value
			m07m0700.Checked = intTool = 0 And vintData = 0
			m07m0701.Checked = intTool = 1 And vintData = 0
			m07m0705.Checked = vintData = 1
			' N100F gets the value only in mode 0; in other modes the two can differ.
			If intMode = 0 Then
				N100F.intData = vintData
			End If
		End Set
	End Property
	'Rem***********************************************************************
	Private Sub m02_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles m02.DropDownOpening
		' The marks are read again from settings each time the menu opens, so changes made
		' elsewhere show up.
		m02m0200.Checked = My.Settings.T000F_ToolStripPanel_Visible
        m02m0201.Checked = My.Settings.T000F_StatusBar_Visible
	End Sub
	'Rem***********************************************************************
    Private Sub m0210_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles m0210.Opening
		Dim intView As Short
		' Views 0, 2, 3 and 1 map to m02m0211 through m02m0214 in that order; any other view value
		' leaves all four unchecked.
		intView = actFrm.ListView(0).View
		m02m0211.Checked = (intView = 0)
		m02m0212.Checked = (intView = 2)
		m02m0213.Checked = (intView = 3)
		m02m0214.Checked = (intView = 1)
	End Sub
    Private Sub m0309_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles m0309.Opening
		' This item is hidden each time its menu opens, even though MenuStrip_Click also handles
		' its Click event.
		m03m0390.Visible = False
	End Sub
	'Rem***********************************************************************
    Private Sub p01_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles p01.Opening
	End Sub
	'Rem***********************************************************************
    Private Sub p02_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles p02.Opening
		' p02m0120 is made visible only when intMode, intData and intTool are all 0. If intMode is
		' 0 but intData or intTool is outside 0 and 1, Visible keeps its previous state.
		With p02m0120
			If intMode = 0 Then
				Select Case intData
					Case 0
						If intTool = 0 Then
							.Visible = True
						ElseIf intTool = 1 Then
							.Visible = False
						End If
					Case 1
						.Visible = False
				End Select
			Else
				.Visible = False
			End If
		End With
		' This item is hidden each time the menu opens, even though ContextMenuStrip_Click handles
		' it.
		p02m0231.Visible = False
	End Sub
	'Rem***********************************************************************
	Sub m00m0011_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m00m0011.Click
		' The Tag must be non-empty. Its first character goes to bytKub(0) and the rest to
		' lngRec(0). For example, a Tag of "3125" stores "3" and "125", both converted on
		' assignment.
		If Len(sender.Tag) > 0 Then
			bytKub(0) = sender.Tag.subString(0, 1)
			lngRec(0) = sender.Tag.subString(1)
			'----------------------------------------------------------------------
			My.Settings.N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
			My.Settings.N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
			My.Settings.N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
			My.Settings.N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
			My.Settings.N100F_Menu4 = Val(Mid(sender.Name, 13, 2))
			'----------------------------------------------------------------------
			T000Mnu(actFrm, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
		End If
	End Sub
	'Rem***********************************************************************
    Private Sub m00m0011_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles m00m0011.DropDownOpening
        ' T000OutTmp runs on this form each time the drop-down opens, before its items are shown.
        T000OutTmp(Me)
	End Sub
	'Rem***********************************************************************
    Private Sub MenuStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m02m0211.Click, m02m0212.Click, m02m0213.Click, m02m0214.Click, m00m000700.Click, m00m000701.Click, m00m000600.Click, m00m000601.Click, m00m0000.Click, m00m0001.Click, m00m0002.Click, m00m0008.Click, m00m0009.Click, m00m0010.Click, m00m0030.Click, m01m0102.Click, m01m0103.Click, m01m0106.Click, m01m0160.Click, m02m0200.Click, m06m0600.Click, m06m0601.Click, m06m0604.Click, m07m0700.Click, m07m0701.Click, m07m0705.Click, m05m0500.Click, m05m0501.Click, m05m0502.Click, m05m0503.Click, m05m0560.Click, m03m0390.Click, m03m0391.Click, m01m0140.Click, m01m0130.Click, m01m0101.Click, m02m0201.Click
		With My.Settings
            ' Characters 5 and 6, 7 and 8, and so on become the five codes, and the first four
            ' characters are skipped. For "m00m000700" this gives 0, 7, 0, 0, 0. For "m02m0211",
            ' Mid past the end returns "" and Val("") is 0, so the codes are 2, 11, 0, 0, 0.
            .N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
            .N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
            .N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
            .N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
            .N100F_Menu4 = Val(Mid(sender.Name, 13, 2))
        End With
        T000Mnu(actFrm, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
	End Sub
    '---------------------------------------------------------------------------
    Private Sub ToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t00m0000.Click, t00m0001.Click, t00m0002.Click, t02m0210.Click, t01m0106.Click
		With My.Settings
            ' Toolbar names use the same positions, so t02m0210 gives 2, 10, 0, 0, 0, just as a
            ' menu item named m02m0210 would.
            .N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
            .N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
            .N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
            .N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
            .N100F_Menu4 = Val(Mid(sender.Name, 13, 2))
        End With
        T000Mnu(actFrm, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
	End Sub
	''' <summary>
	''' Uses the same name decoding, but this method has no Handles clause and runs only if a
	''' handler is attached to it.
	''' </summary>
	Private Sub ToolStrip_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With My.Settings
            .N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
            .N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
            .N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
            .N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
            .N100F_Menu4 = Val(Mid(sender.Name, 13, 2))
        End With
        T000Mnu(actFrm, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
	End Sub
	'Rem***********************************************************************
    Public Sub ContextMenuStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p01m0101.Click, p01m0102.Click, p01m0103.Click, p01m0106.Click, p01m0140.Click, p01m0160.Click, p02m0101.Click, p02m0102.Click, p02m0103.Click, p02m0106.Click, p02m0120.Click, p02m0140.Click, p02m0231.Click, p03m0110.Click, p03m0111.Click, p03m0112.Click
		With My.Settings
            ' The popup number in characters 2 and 3 is skipped, so p01m0101 and p02m0101 both
            ' give 1, 1, 0, 0, 0, and p02m0120 gives 1, 20, 0, 0, 0.
            .N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
            .N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
            .N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
            .N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
            .N100F_Menu4 = Val(Mid(sender.Name, 13, 2))
        End With
        T000Mnu(actFrm, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
    End Sub
	'Rem***********************************************************************
    Private Sub Combo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.TextChanged
        Dim index As Short = Combo.GetIndex(eventSender)
		' The list is rebuilt only while this form is active, so text changes made while another
		' form is active leave it as it is. TreeView(0) must have a selected node, because its
		' Name chooses what T000Lst loads.
		If System.Windows.Forms.Form.ActiveForm Is Me Then
			ListView(0).Items.Clear()
            T000Lst(Me, 0, TreeView(0).SelectedNode.Name)
		End If
	End Sub
	'Rem***********************************************************************
    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        Dim index As Short = Combo.GetIndex(eventSender)
		If System.Windows.Forms.Form.ActiveForm Is Me Then
			' Clearing first means T000Lst fills an empty list.
			ListView(0).Items.Clear()
			T000Lst(Me, 0, TreeView(0).SelectedNode.Name)
		End If
	End Sub
	'Rem***********************************************************************
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim index As Short = Command_Renamed.GetIndex(eventSender)
        ' Button 0 sets intChange to -1 (True) and closes the form. Button 1 sets intCancel to -1
        ' and closes the form. Both set the flags before Close so later code can read them. Button
        ' 2 calls T000Tmp and leaves the form open. Any other index does nothing.
        Select Case index
            Case 0
                intCancel = 0
                intChange = -1
                Me.Close()
            Case 1
                intCancel = -1
                intChange = 0
                Me.Close()
            Case 2
                T000Tmp(Me)
        End Select
    End Sub
End Class
