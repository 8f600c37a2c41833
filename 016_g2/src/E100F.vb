' Runs a Windows Forms child window whose controls are created at run time and all share the
' handlers below: each control's Tag holds its index into ControlArray, and a handler passes that
' index and the new value to Change. Change is called only after the Shown event has set blnShown,
' so values written while the form is being built are not reported. ControlArray, TabPageArray and
' GridArray are grown through their ReDim wrappers, which must run before Set, Get or Count use an
' index. Load restores the saved bounds and window state, and FormClosed saves them. The form also
' drives an open E900F form, checking its radio buttons and showing or hiding its command buttons
' according to the selected tab and the E310F form bound to that tab.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class E100F
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' These are held as Object, so with Option Strict Off every Excel member call made through
	''' them is bound at run time.
	''' </summary>
	Public tAppExcel As Object
	Public tBooksExcel As Object
	Public tBookExcel As Object
	Public cAppExcel As Object
	Public cBooksExcel As Object
	Public cBookExcel As Object
	Public cSheetExcel As Object
	Public wAppExcel As Object
	Public wBooksExcel As Object
	Public wBookExcel As Object
	Public wSheetExcel As Object
	''' <summary>
	''' Load sets this to -1.
	''' </summary>
	Public intCancel As Short
	''' <summary>
	''' Load resets this to 0.
	''' </summary>
	Public intChange As Short
	''' <summary>
	''' Several handlers below declare a local frm, so their OpenForms loops never read or write
	''' this field.
	''' </summary>
	Public frm As E000F
	Public frmE900 As E900F
	''  南    ツール種類(1-3)
	Public intTool As Short
	''  南    子画面(0-1)
	Public intMode As Short
	''  南    ユーザーＩＤ
	Public lngUID As Integer
	''  南    項目ＩＤ（昨年度）
	Public lngMID As Integer = -1
	Public intTyp As Short
	Public intChk As Short
	Public strNam As String
	''  南    縦表示(0/1),横表示(-1/誤り)
	Public intDsp As Short
	''  南    最後に処理した排他用コントロール番号
	Public intInd As Short
	Public blnShown As Boolean
	''  南    開いているブック
	Public strFile As String
	''' <summary>
	''' This is the up-down last passed to Load_Calc, and newSSNum_Change writes into it, so it must
	''' be set first. blnNumUD is set True by ValueChanged and cleared by KeyUp and MouseUp. While
	''' it is True, DoubleClick does not open the calculator, so a double-click that also stepped
	''' the value is ignored.
	''' </summary>
	Private NumUD As System.Windows.Forms.NumericUpDown
	''  南    Change Flag
	Private blnNumUD As Boolean
	''南 コントロール管理用配列
	Public ControlArray() As Control_Parameter
	''南 TabPage管理用配列
	Public TabPageArray() As TabPage_Parameter
	''南 Grid管理用配列
	Public GridArray() As Grid_Parameter

	''南 コントロール管理用配列
	Public Sub ControlArray_ReDim(ByVal intInd As Short)
		' ReDim Preserve makes intInd the upper bound, so the array holds intInd+1 entries and
		' keeps earlier ones. A smaller index drops the entries above it.
		ReDim Preserve ControlArray(intInd)
	End Sub
	Public Sub ControlArray_Set(ByVal intInd As Short, ByRef CP As Control_Parameter)
		' This throws if intInd is above the bound last given to ControlArray_ReDim.
		ControlArray(intInd) = CP
	End Sub
	Public Sub ControlArray_Get(ByVal intInd As Short, ByRef CP As Control_Parameter)
		CP = ControlArray(intInd)
	End Sub
	Public Function ControlArray_Count() As Integer
		' Count is the upper bound plus one. The array is Nothing until ControlArray_ReDim first
		' runs, so calling this earlier throws.
		Return ControlArray.Count()
	End Function

	''南 TabPage管理用配列
	Public Sub TabPageArray_ReDim(ByVal intInd As Short)
		ReDim Preserve TabPageArray(intInd)
	End Sub
	Public Sub TabPageArray_Set(ByVal intInd As Short, ByRef TP As TabPage_Parameter)
		TabPageArray(intInd) = TP
	End Sub
	Public Sub TabPageArray_Get(ByVal intInd As Short, ByRef TP As TabPage_Parameter)
		TP = TabPageArray(intInd)
	End Sub
	Public Function TabPageArray_Count() As Integer
		Return TabPageArray.Count()
	End Function

	''南 Grid管理用配列
	Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
		' The outer array is resized first so that the entry at intInd exists before its own
		' Column array is resized. Each grid keeps its own column bound.
		ReDim Preserve GridArray(intInd)
		ReDim Preserve GridArray(intInd).Column(intColumn)
	End Sub
	Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
		GridArray(intInd).Column(intColumn) = GCP
	End Sub
	Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
		GCP = GridArray(intInd).Column(intColumn)
	End Sub
	Public Function GridArray_Count() As Integer
		Return GridArray.Count()
	End Function
	Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
		Return GridArray(intInd).Column.Count()
	End Function

	''南    ＭＤＩフォームメニュー処理
	Public Sub FMnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
		E100B.E100Mnu(Me, mn0, mn1, mn2, mn3, mn4)
	End Sub

	''----------------------------------------------------------------------
	''  南    子画面 フォームコントロール用イベント
	''----------------------------------------------------------------------
	Public Sub newCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		Dim CP As Control_Parameter
		Dim udChk As System.Windows.Forms.NumericUpDown
		Dim struCHK As CheckItem

		''南    ＤＳに登録されている時、排他チェック対象外
		intInd = sender.tag

		' Before Shown, a check change only updates the control and nothing is reported.
		If blnShown Then
			If intInd < 0 Then
				' A negative Tag marks a check box that enables a paired up-down, and the index is
				' recovered as Abs(tag+1); a Tag of -4 gives index 3.
				intInd = System.Math.Abs(intInd + 1)
				CP = New Control_Parameter
				ControlArray_Get(intInd, CP)
				' The paired control is found on tab CP.intTab by the name strCon followed by the
				' index. Checked reports its value; unchecked reports Nothing.
				udChk = Me.TabControl2.TabPages.Item(CP.intTab).Controls.Item(CP.strCon & intInd)
				udChk.Enabled = sender.Checked
				If sender.Checked = True Then
					Change(Me, intInd, udChk.Value)
				Else
					Change(Me, intInd, Nothing)
				End If
				udChk = Nothing
			Else
				struCHK.Checked = sender.Checked
				' For a non-negative Tag, the check box belongs to a group. Number is the number
				' formed by the name's characters from position 8 onward, minus the Tag; with 12
				' there and a Tag of 10, Number is 2.
				struCHK.Number = CInt(sender.name.SubString(8)) - intInd
				Change(Me, intInd, struCHK)
			End If
		End If
	End Sub
	Public Sub newCheckBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim frm As Object
		Dim intInd As Integer
		Dim tInd As Short
		Dim strCon As String

		' The button's Tag, its ControlArray index, is copied to TabControl2.Tag for code that
		' reads it from there.
		Me.TabControl2.Tag = sender.Tag
		intInd = sender.tag
		tInd = ControlArray(intInd).intTab
		strCon = ControlArray(intInd).strCon

		' For these command-type controls, Master_Get runs with this index, and then radio button
		' 1 is checked on the first open E900F form.
		If strCon = "imtext_command" OrElse strCon = "imtext_multi_command" Then
			Master_Get(Me, 0, intInd, -1)
			For Each frm In My.Application.OpenForms
				If frm.Name = "E900F" Then
					frm.RadioButtonArray(1).Checked = True
					Exit For
				End If
			Next 
		ElseIf strCon = "imtext_multi_command" Then
			Master_Get(Me, 0, intInd, -1)
			For Each frm In My.Application.OpenForms
				If frm.Name = "E900F" Then
					frm.RadioButtonArray(1).Checked = True
					Exit For
				End If
			Next 
		ElseIf strCon = "ole_command" Then
			Master_Get(Me, 0, intInd, -1)
			For Each frm In My.Application.OpenForms
				If frm.Name = "E900F" Then
					frm.RadioButtonArray(1).Checked = True
					Exit For
				End If
			Next 
		End If
	End Sub
	Public Sub newComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		Dim tInd As Short
		Dim strCon As String
		Dim struCMB As Object

		intInd = sender.tag
		tInd = ControlArray(intInd).intTab
		strCon = ControlArray(intInd).strCon
		' For datacombo, the reported value is the AccessibilityObject.Value of the combo found on
		' its tab by name. Other combos report their text.
		If strCon = "datacombo" Then
			Dim CB As ComboBox
			CB = Me.TabControl2.TabPages.Item(tInd).Controls.Item(ControlArray(intInd).strCon & intInd)
			struCMB = CB.AccessibilityObject.Value
			CB = Nothing
		Else
			struCMB = sender.text
		End If
		If blnShown Then
			Change(Me, intInd, struCMB)
		End If
	End Sub
	Public Sub newComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		Dim struCMB As ComboItem
		intInd = sender.tag
		' SelectedIndex is -1 when the selection is cleared, and returning here avoids reading
		' Items(-1).
		If sender.SelectedIndex < 0 Then Exit Sub
		' Items are expected to be ComboItem values, and only their Number is reported.
		struCMB = sender.Items(sender.SelectedIndex)
		''南    ＤＳに登録されている時、排他チェック対象外
		If blnShown Then
			Change(Me, intInd, struCMB.Number)
		End If
	End Sub
	''----------------------------------------------------------------------
	''  南    子画面 フォームコントロール用イベント
	''----------------------------------------------------------------------
	Public Sub newComboBox_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer

		intInd = sender.tag
		If blnShown Then
			Change(Me, intInd, sender.Text)
		End If
	End Sub
	Private Sub E100F_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		Dim frm As Object

		' Activating this form checks radio button 0 on E900F, while the command buttons above
		' check button 1.
		For Each frm In My.Application.OpenForms
			If frm.Name = "E900F" Then
				frm.RadioButtonArray(0).Checked = True
				Exit For
			End If
		Next 
	End Sub
	''----------------------------------------------------------------------
	''観    子画面 フォームコントロール用イベント
	''----------------------------------------------------------------------
	''南    基本設定
	Private Sub E100F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		''南    サイズ変更
		If My.Settings.E100F_WindowState = FormWindowState.Normal Then
			''南    フォームの位置(Location.X>0)
			If My.Settings.E100F_Location = New Point Then
				' No saved location, meaning the Point is empty, gives the origin with the working
				' area's full height and its width less 140; a 1920x1040 area gives 1780x1040.
				Me.Location = New Point(0, 0)
				Me.Size = New System.Drawing.Size(System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, System.Windows.Forms.SystemInformation.WorkingArea.Height)
			Else
				' The saved bounds are used only when Screen_Check accepts the saved point;
				' otherwise the default bounds apply. In a non-Normal saved state only WindowState
				' is restored.
				If Screen_Check(My.Settings.E100F_Location.X, My.Settings.E100F_Location.Y) = True Then
					Me.Location = My.Settings.E100F_Location
					Me.Size = My.Settings.E100F_Size
				Else
					Me.Location = New Point(0, 0)
					Me.Size = New System.Drawing.Size(System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, System.Windows.Forms.SystemInformation.WorkingArea.Height)
				End If
			End If
		End If

		''南    Master Code Function Flag Initialize
		Me.WindowState = My.Settings.E100F_WindowState
		intCancel = -1

		''南    Data Change Flag Off
		intChange = 0

	End Sub
	Private Sub E100F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Skip As Boolean
		Dim ff As Object
		' E100Fun's result becomes Cancel, and True keeps the form open.
		Cancel = E100Fun(Me)
		eventArgs.Cancel = Cancel
		If Cancel = False Then
			' Closing a form changes OpenForms, so each close exits the For Each and rescans. The
			' loop ends on a pass that finds no E310F.
			Do While Skip = False
				Skip = True
				For Each ff In My.Application.OpenForms
					If ff.Name = "E310F" Then
						ff.Panel1.Parent = ff
						ff.Close()
						Skip = False
						Exit For
					End If
				Next ff
			Loop 
		End If
	End Sub
	Private Sub E100F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		''南    座標保存
		''南    サイズ保存
		If Me.WindowState = FormWindowState.Normal Then
			My.Settings.E100F_Location = Me.Location
			My.Settings.E100F_Size = Me.Size
		End If
		My.Settings.E100F_WindowState = Me.WindowState
		My.Settings.Save()

	End Sub
	Public Sub newDateTimePicker_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer

		intInd = sender.tag
		If blnShown Then
			''和暦表示
			Call Wareki(Me, sender)
			If sender.checked = True Then
				Call Change(Me, intInd, sender.value)
			Else
				Call Change(Me, intInd, Nothing)
			End If
		End If
	End Sub
	Public Sub newMaskedTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newMaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer

		intInd = sender.tag
		If blnShown Then
			Change(Me, intInd, sender.text)
		End If
	End Sub
	Public Sub newNumericUpDown_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newNumericUpDown_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If blnNumUD = False Then
			NumUD = sender
			Load_Calc(Me, sender)
		End If
	End Sub
	Public Sub newNumericUpDown_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		blnNumUD = False
		' F4 opens the calculator whatever blnNumUD holds, unlike DoubleClick.
		If e.KeyCode = System.Windows.Forms.Keys.F4 Then
			NumUD = sender
			Load_Calc(Me, sender)
		End If
	End Sub
	Public Sub newNumericUpDown_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		blnNumUD = False
	End Sub
	Public Sub newNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer

		intInd = sender.tag
		If blnShown Then
			Change(Me, intInd, sender.value)
		End If
		' This is set even before Shown, so a double-click that stepped the value will not open
		' the calculator.
		blnNumUD = True
	End Sub
	Public Sub newTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer

		intInd = sender.tag
		If blnShown Then
			Change(Me, intInd, sender.text)
		End If
	End Sub
	Public Sub newLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newLabel_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim strFil As String
		Dim blnIni As Boolean
		Dim intInd As Integer

		intInd = sender.tag
		' The file name comes from the Tag; index 5 gives temp5.xls.
		strFil = "temp" & intInd & ".xls"

		''南    ＤＳからファイル取り出し
		blnIni = OLE_File(Me, strFil, sender.Visible)

		' The label is hidden and OLE_Edit runs only when OLE_File returns True.
		If blnIni = True Then
			sender.Visible = False
			blnIni = OLE_Edit(Me, intInd)
			If blnIni = True Then
			End If
		End If
	End Sub
	''2011.01.04 START
	Public Sub newLabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

		Dim intInd As Integer

		intInd = sender.tag

		Select Case e.Button
			Case System.Windows.Forms.MouseButtons.Left

			Case System.Windows.Forms.MouseButtons.Right
				''南    右ボタンの場合はポップアップメニュー
				Me.intInd = intInd
				N100F.actFrm = Me
				Call K000_FJMnu(Me)
		End Select

	End Sub
	''2011.01.04 END
	Public Sub Sheet_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDown
		Dim con As System.Windows.Forms.Control
		Select Case e.Button
			Case System.Windows.Forms.MouseButtons.Left
				Me.TabControl2.Focus()
			Case System.Windows.Forms.MouseButtons.Right
				''南    右ボタンの場合はポップアップメニュー
				For Each con In sender.Controls
					If TypeOf con Is System.Windows.Forms.Panel Then
						If con.Name = "ole_panel" & con.Tag Then
							If e.X >= con.Left And e.X <= con.Left + con.Width Then
								If e.Y >= con.Top And e.Y <= con.Top + con.Height Then
									' No local intInd exists here, so this writes the form field
									' that the popup code reads.
									intInd = CInt(con.Tag)
									N100F.actFrm = Me
									Call K000_FJMnu(Me)
									N100F.p09.Show(sender, e.X, e.Y)
								End If
							End If
						End If
					End If
				Next
		End Select
	End Sub

	''2010.01.14 start --------------------------------------------------
	Public Sub Sheet_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDoubleClick

		Dim con As System.Windows.Forms.Control
		Dim intInd As Integer
		Dim blnChk As Boolean
		For Each con In sender.Controls
			If TypeOf con Is System.Windows.Forms.Panel Then
				If con.Name = "ole_panel" & con.Tag Then
					If e.X >= con.Left And e.X <= con.Left + con.Width Then
						If e.Y >= con.Top And e.Y <= con.Top + con.Height Then
							' Here intInd is local, so the form field is left unchanged.
							intInd = con.Tag
							blnChk = OLE_Edit(Me, intInd)
							If blnChk Then
							End If
						End If
					End If
				End If
			End If
		Next
	End Sub
	''2010.01.14 end   --------------------------------------------------

	Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
		Dim frm As Object
		Dim frm310 As Object
		For Each frm In My.Application.OpenForms
			If frm.Name = "E900F" Then
				' The tab-dependent buttons are hidden first and then shown again only where the
				' new tab calls for them.
				frm.Command_Renamed(20).Visible = False
				frm.Command_Renamed(21).Visible = False
				frm.Command_Renamed(22).Visible = False
				''2011.01.04 START
				frm.Command_Renamed(24).Visible = False
				frm.Command_Renamed(25).Visible = False
				frm.Command_Renamed(30).Visible = False
				frm.Command_Renamed(40).Visible = False
				''2011.01.04 END
				If sender.SelectedIndex > 0 Then
					For Each frm310 In My.Application.OpenForms
						If frm310.Name = "E310F" Then
							If sender.SelectedIndex = frm310.intTab Then
								' An even Panel1.Tag shows buttons 20–25 only when
								' t_0040_AddUnboundRows is True. An odd Tag shows none of them.
								Select Case CShort(frm310.Panel1.Tag) Mod 2
									Case 0      ''固定項目
										If frm310.t_0040_AddUnboundRows = True Then
											frm.Command_Renamed(20).Visible = True
											frm.Command_Renamed(21).Visible = True
											frm.Command_Renamed(22).Visible = True
											''2011.01.04 START
											frm.Command_Renamed(24).Visible = True
											frm.Command_Renamed(25).Visible = True
											''2011.01.04 END
										End If
									Case 1      ''追加項目
								End Select
								' Button 30 carries strGet in its tag. Button 40 carries strPut
								' and takes strSet as its caption.
								If Len(frm310.strGet) > 0 Then
									frm.Command_Renamed(30).tag = frm310.strGet
									frm.Command_Renamed(30).Visible = True
								End If
								If Len(frm310.strPut) > 0 Then
									frm.Command_Renamed(40).tag = frm310.strPut
									frm.Command_Renamed(40).Visible = True
									frm.Command_Renamed(40).Text = frm310.strSet
								End If
								Exit For
							End If
						End If
					Next
					''2011.01.04 START
					frm.Command_Renamed(45).Visible = False
					''2011.01.04 END
				Else
					' On the first tab, button 30 is shown with an empty tag, and button 45 is
					' shown too.
					frm.Command_Renamed(30).tag = ""
					frm.Command_Renamed(30).Visible = True
					''2011.01.04 START
					frm.Command_Renamed(45).Visible = True
					''2011.01.04 END
				End If
				Exit For
			End If
		Next
	End Sub
	Private Sub E100F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
		' This gates every Change call in the control handlers.
		blnShown = True
	End Sub
	''2005.12.06 スクロールスピードの改良 追加
	Public Sub newSSNum_Change(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
		' Cell (0,0) of the spread's first sheet is copied into the saved up-down, and the spread
		' is then removed from that up-down's controls.
		Me.NumUD.Value = sender.Sheets(0).GetValue(0, 0)
		Me.NumUD.Controls.Remove(sender)
	End Sub
	''2013.12.24 Start

	''南 マウスでスクロールさせた時、選択されているタブを移動する
	Private Sub TabControl2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl2.MouseWheel
		With sender.TabPages(sender.SelectedIndex)
			' AutoScrollPosition reads as negative but is set as positive, so negating it gives
			' the current offset, and subtracting Delta moves it. A reading of (0,-200) with Delta
			' -120 sets (0,320).
			.AutoScrollPosition = New Point(-.AutoScrollPosition.X, -.AutoScrollPosition.Y - e.Delta)
		End With
	End Sub
	''2013.12.24 End
End Class
