' Hosts a form whose generated input controls, embedded Excel frames and a live Excel application
' report edits back through ModuB. Each generated control carries an index in its Tag that points
' into ControlArray, and the change handlers read that index and pass the new value to
' ModuB.Change. They do this only after the Shown event has set blnShown, so values assigned while
' the form is being built are not reported. TabPageArray holds per-tab settings used when a tab's
' framer control is reopened, and GridArray holds column parameters for grids that are paired two
' per tab. On close, E300B.E300Fun may cancel; otherwise framers and E310F forms are closed,
' window placement is saved, and the Excel objects are closed and released in a fixed order.
Option Strict Off
Option Explicit On
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports AxDSOFramer
Friend Class E300F
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Declared WithEvents so that the WorkbookActivate, WorkbookBeforeClose and SheetChange
	''' handlers further down are attached to this Excel instance.
	''' </summary>
	Public WithEvents tAppExcel As Microsoft.Office.Interop.Excel.Application
	''' <summary>
	''' Both buttons are routed to tButton_Click, so they behave identically.
	''' </summary>
	Public WithEvents tButton1 As Microsoft.Office.Core.CommandBarButton
	Public WithEvents tButton2 As Microsoft.Office.Core.CommandBarButton
	'Excel用変数宣言
	Public tBooksExcel As Object 'Object
	Public tBookExcel As Object 'Object
	Public cAppExcel As Object 'Object
	Public cBooksExcel As Object 'Object
	Public cBookExcel As Object 'Object
	Public cSheetExcel As Object 'Object
	Public wAppExcel As Object 'Object
	Public wBooksExcel As Object 'Object
	Public wBookExcel As Object 'Object
	Public wSheetExcel As Object 'Object
	''' <summary>
	''' Set to -1 in the Load handler.
	''' </summary>
	Public intCancel As Short 'Excelキャンセル
	''' <summary>
	''' Reset to 0 on load and set to -1 when an Excel sheet changes or when the width dialog in
	''' tButton_Click returns OK.
	''' </summary>
	Public intChange As Short 'シートチェンジ
	Public frm As E000F '他フォーム
	Public frmE900 As E900F '親フォーム
	Public intID As Integer '契約ID
	Public intTool As Short '使用ツール(1=入力 2=見積 3=発注 4=請求)
	Public intMode As Short '実行モード(1=戻値 2=入力)
	Public lngUID As Integer '更新者ID
	Public lngMID As Integer 'マスタID
	Public intTyp As Short '項目タイプ
	Public intChk As Short 'チェック状態
	Public strNam As String 'アイテム名
	Public intInd As Short 'インデックス
	''' <summary>
	''' Stays False until the Shown event, and every change handler checks it before calling
	''' ModuB.Change.
	''' </summary>
	Public blnShown As Boolean
	''' <summary>
	''' Set True at the start of FormClosing so that tAppExcel_WorkbookBeforeClose lets workbooks
	''' close, and set back to False if closing is cancelled.
	''' </summary>
	Public blnClose As Boolean
	Public strFile As String 'ファイル名
	''' <summary>
	''' Holds the NumericUpDown that was last double-clicked or given F4; newSSNum_Change writes its
	''' result into this control.
	''' </summary>
	Private NumUD As System.Windows.Forms.NumericUpDown
	''' <summary>
	''' Set True by ValueChanged and cleared by KeyUp and MouseUp, so a double-click whose second
	''' press has just changed the value does not open the calculator.
	''' </summary>
	Private blnNumUD As Boolean
	'項目用テーブル
	Public ControlArray() As ModuB.Control_Parameter
	Public TabPageArray() As ModuB.TabPage_Parameter
	'グリッド用テーブル
	Public GridArray() As ModuB.Grid_Parameter
	''' <summary>
	''' intInd is the new upper bound, so the array ends up with intInd + 1 entries, and Preserve
	''' keeps the existing ones.
	''' </summary>
	Public Sub ControlArray_ReDim(ByVal intInd As Short)
		ReDim Preserve ControlArray(intInd)
	End Sub
	Public Sub ControlArray_Set(ByVal intInd As Short, ByRef CP As ModuB.Control_Parameter)
		ControlArray(intInd) = CP
	End Sub
	Public Sub ControlArray_Get(ByVal intInd As Short, ByRef CP As ModuB.Control_Parameter)
		CP = ControlArray(intInd)
	End Sub
	''' <summary>
	''' Returns the array length and needs ControlArray_ReDim to have run first, because Count on an
	''' undimensioned array throws.
	''' </summary>
	Public Function ControlArray_Count() As Integer
		ControlArray_Count = ControlArray.Count
	End Function
	Public Sub TabPageArray_ReDim(ByVal intInd As Short)
		ReDim Preserve TabPageArray(intInd)
	End Sub
	Public Sub TabPageArray_Set(ByVal intInd As Short, ByRef TP As ModuB.TabPage_Parameter)
		TabPageArray(intInd) = TP
	End Sub
	Public Sub TabPageArray_Get(ByVal intInd As Short, ByRef TP As ModuB.TabPage_Parameter)
		TP = TabPageArray(intInd)
	End Sub
	Public Function TabPageArray_Count() As Integer
		TabPageArray_Count = TabPageArray.Count
	End Function
	''' <summary>
	''' Without Preserve this discards every existing grid, and only the Column array of the grid at
	''' intInd is sized; all other grids are left with no columns.
	''' </summary>
	Public Sub GridArray_Dim(ByVal intInd As Short, ByVal intColumn As Integer)
		ReDim GridArray(intInd)
		ReDim GridArray(intInd).Column(intColumn)
	End Sub
	''' <summary>
	''' Grows the grid list and the column list of one grid while keeping the entries already stored
	''' in both.
	''' </summary>
	Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
		ReDim Preserve GridArray(intInd)
		ReDim Preserve GridArray(intInd).Column(intColumn)
	End Sub
	Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As ModuB.GridColumn_Parameter)
		GridArray(intInd).Column(intColumn) = GCP
	End Sub
	Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As ModuB.GridColumn_Parameter)
		GCP = GridArray(intInd).Column(intColumn)
	End Sub
	Public Function GridArray_Count() As Integer
		GridArray_Count = GridArray.Count
	End Function
	''' <summary>
	''' Precondition: grid intInd must have had its Column array dimensioned by GridArray_Dim or
	''' GridArray_ReDim.
	''' </summary>
	Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
		GridArray_Column_Count = GridArray(intInd).Column.Count
	End Function
	Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
		E300B.E300Mnu(Me, mn0, mn1, mn2, mn3, mn4)
	End Sub
	''' <summary>
	''' The sign of the Tag selects between two cases. A negative Tag means the checkbox enables a
	''' NumericUpDown, and a tag of zero or more means the checkbox is one box of a multi-check
	''' item.
	''' </summary>
	Public Sub newCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		Dim CP As ModuB.Control_Parameter
		Dim QP As ModuB.CheckItem
		' This local shadows the NumUD field, so the field used by newSSNum_Change is not touched
		' here.
		Dim NumUD As System.Windows.Forms.NumericUpDown
		intInd = sender.tag
		If blnShown = True Then
			If intInd < 0 Then
				' Decodes the negative tag back to a ControlArray index, for example -1 gives 0
				' and -6 gives 5.
				intInd = Math.Abs(intInd + 1)
				ControlArray_Get(intInd, CP)
				' The partner control is found by name, built from strCon plus the index, on tab
				' CP.intTab.
				NumUD = TabControl2.TabPages(CP.intTab).Controls(CP.strCon & intInd)
				NumUD.Enabled = sender.Checked
				If sender.Checked = True Then
					ModuB.Change(Me, intInd, NumUD.Value)
				Else
					ModuB.Change(Me, intInd, Nothing)
				End If
			Else
				QP.Checked = sender.Checked
				' The box's position within its item is the number after the first eight
				' characters of its name minus the tag. For example, a name whose remaining text
				' is 12 with a tag of 10 gives Number 2.
				QP.Number = CInt(sender.name.SubString(8)) - intInd
				ModuB.Change(Me, intInd, QP)
			End If
		End If
	End Sub
	Public Sub newCheckBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ModuB.Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		'クリックされたコントロール取得
		TabControl2.Tag = sender.Tag
		Dim GCP As ModuB.GridColumn_Parameter
		Dim intInd As Integer
		Dim i As Short
		Dim intCol As Integer
		intInd = sender.tag
		GCP = New ModuB.GridColumn_Parameter
		Dim intTab As Short = ControlArray(intInd).intTab
		Dim strCon As String = ControlArray(intInd).strCon
		Select Case strCon
			'Commandクリックの場合
			Case "command"
				'アクティブセルに書き込み
				For i = 0 To GridArray_Count() - 1
					GridArray_Get(i, 0, GCP)
					' A grid is matched by comparing its first column's bytKub, lngTbl and lngRec
					' with those of the clicked control.
					If GCP.bytKub = ControlArray(intInd).bytKub And GCP.lngTbl = ControlArray(intInd).lngTbl And GCP.lngRec = ControlArray(intInd).lngRec Then
						'選択対象のgridを表にする（デフォルト=2個で1セット）
						TabControl1.SelectTab(i \ 2 + 1)
						For intCol = 0 To GridArray_Column_Count(i) - 1
							GridArray_Get(i, intCol, GCP)
							If GCP.lngFie = ControlArray(intInd).lngFie Then
								For Each f In My.Application.OpenForms
									' Only the E310F window whose intTab equals the same tab
									' number is acted on.
									If f.Name = "E310F" AndAlso (i \ 2 + 1) = f.intTab Then
										' Only the first grid of a pair moves the active cell to
										' the matched column in the current row; the second grid
										' does nothing.
										Select Case i Mod 2
											Case 0
												'これで値が表示される
												Dim intTmp1 As Integer = f.FpSpread1.Sheets(0).ActiveRowIndex
												f.FpSpread1.Sheets(0).SetActiveCell(intTmp1, intCol)
											Case 1
										End Select
										Exit For
									End If
								Next
								' The nested Exit For statements stop at the first matching column
								' and the first matching grid.
								Exit For
							End If
						Next
						Exit For
					End If
				Next
				'イメージテキストの場合
			Case "imtext_command"
				' All three image and OLE button kinds call Master_Get with the same arguments and
				' then check the E900F radio button at index 1.
				ModuB.Master_Get(Me, 0, intInd, -1)
				'ラジオボタンのチェックを付ける
				For Each f In My.Application.OpenForms
					If f.Name = "E900F" Then
						f.RadioButtonArray(1).Checked = True
						Exit For
					End If
				Next
			Case "imtext_multi_command"
				ModuB.Master_Get(Me, 0, intInd, -1)
				'ラジオボタンのチェックを付ける
				For Each f In My.Application.OpenForms
					If f.Name = "E900F" Then
						f.RadioButtonArray(1).Checked = True
						Exit For
					End If
				Next
				'ole_commandの場合
			Case "ole_command"
				ModuB.Master_Get(Me, 0, intInd, -1)
				'ラジオボタンのチェックを付ける
				For Each f In My.Application.OpenForms
					If f.Name = "E900F" Then
						f.RadioButtonArray(1).Checked = True
						Exit For
					End If
				Next
		End Select
	End Sub
	''' <summary>
	''' For datacombo controls the value is read from the accessibility Value of the control found
	''' by name on its tab, and other kinds use the sender's Text. The value is computed even before
	''' Shown but is only passed on afterwards.
	''' </summary>
	Public Sub newComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		Dim struTextChanged As Object
		intInd = sender.tag
		Dim intTab As Short = ControlArray(intInd).intTab
		Dim strCon As String = ControlArray(intInd).strCon
		Select Case strCon
			Case "datacombo"
				Dim ComBox As ComboBox
				ComBox = TabControl2.TabPages(intTab).Controls(ControlArray(intInd).strCon & intInd)
				struTextChanged = ComBox.AccessibilityObject.Value
				ComBox = Nothing
			Case Else
				struTextChanged = sender.text
		End Select
		If blnShown = True Then
			ModuB.Change(Me, intInd, struTextChanged)
		End If
	End Sub
	Public Sub newComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ModuB.Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		Dim QP As ModuB.ComboItem
		intInd = sender.tag
		' SelectedIndex is -1 when the selection is cleared, and then nothing is reported.
		If sender.SelectedIndex < 0 Then Exit Sub
		' Items are expected to be ModuB.ComboItem values, and only their Number is passed to
		' Change.
		QP = sender.Items(sender.SelectedIndex)
		If blnShown = True Then
			ModuB.Change(Me, intInd, QP.Number)
		End If
	End Sub
	Public Sub newComboBox_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		intInd = sender.tag
		If blnShown = True Then
			ModuB.Change(Me, intInd, sender.Text)
		End If
	End Sub
	''' <summary>
	''' Activating this form checks radio button 0 on E900F, while the command buttons above check
	''' radio button 1.
	''' </summary>
	Private Sub E300F_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		'E900F.RadioButonArray(0)にﾁｪｯｸをつける
		For Each f In My.Application.OpenForms
			If f.Name = "E900F" Then
				f.RadioButtonArray(0).Checked = True
				Exit For
			End If
		Next
	End Sub
	Private Sub E300F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'位置とサイズを復元する
		If My.Settings.E300F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
			' A Point compared with Nothing is compared with (0,0), so a saved location of exactly
			' (0,0) also takes this default path.
			If My.Settings.E300F_Location = Nothing Then
				Me.Location = New Point(0, 0)
				' The default fills the working area less 140 pixels of width; a 1920 by 1040
				' area, for example, gives 1780 by 1040.
				Me.Size = New Size(Windows.Forms.SystemInformation.WorkingArea.Width - 140, Windows.Forms.SystemInformation.WorkingArea.Height)
			Else
				' Saved bounds are used only if ModuB.Screen_Check accepts the saved point;
				' otherwise the same default is applied.
				If ModuB.Screen_Check(My.Settings.E300F_Location.X, My.Settings.E300F_Location.Y) = True Then
					Me.Location = My.Settings.E300F_Location
					Me.Size = My.Settings.E300F_Size
				Else
					Me.Location = New Point(0, 0)
					Me.Size = New Size(Windows.Forms.SystemInformation.WorkingArea.Width - 140, Windows.Forms.SystemInformation.WorkingArea.Height)
				End If
			End If
		End If
		' The saved window state is applied in every case, so a maximized or minimized form
		' restores its state without using the saved bounds.
		Me.WindowState = My.Settings.E300F_WindowState
		'初期化
		intCancel = -1
		intChange = 0
	End Sub
	Private Sub E300F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' This initial value is overwritten by the result of E300B.E300Fun, which decides whether
		' closing goes ahead.
		Dim Cancel As Boolean = eventArgs.Cancel
		blnClose = True
		'キャンセルチェック
		Cancel = E300B.E300Fun(Me)
		eventArgs.Cancel = Cancel
		If Cancel = False Then '終了の場合
			Dim TabPanel As Panel
			Dim Tabcnt As Integer
			'SSｺﾝﾄﾛｰﾙを閉じる
			For Tabcnt = 0 To TabPageArray_Count() - 2
				TabPanel = TabControl2.TabPages(Tabcnt).Controls("Panel" & Tabcnt)
				Try
					Dim Mdcnt1 As AxFramerControl = TabPanel.Controls("AxFramer" & Tabcnt)
					Mdcnt1.Close()
					Mdcnt1 = Nothing
				Catch ex As Exception
					GlobB.Log(1, ex.Message, EventLogEntryType.Error)
				Finally
				End Try
				TabPanel = Nothing
			Next
			'E310Fを閉じる
			Dim blnRtn As Boolean
			' The search restarts after every close because closing a form changes OpenForms
			' during enumeration. The loop ends after a full pass finds no E310F.
			Do
				blnRtn = True
				For Each f In My.Application.OpenForms
					If f.Name = "E310F" Then
						' Panel1 is given back to its own E310F before that form closes.
						f.Panel1.Parent = f
						f.Close()
						blnRtn = False
						Exit For
					End If
				Next
			Loop While blnRtn = False
		Else
			blnClose = False
		End If
	End Sub
	Private Sub E300F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		'位置とサイズを保存する
		If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
			My.Settings.E300F_Location = Me.Location
			My.Settings.E300F_Size = Me.Size
		End If
		My.Settings.E300F_WindowState = Me.WindowState
		My.Settings.Save()
		' Each Excel teardown step has its own Try with a distinct log code from 1 to 5, so a
		' failure in one step does not stop the later ones.
		If tBooksExcel IsNot Nothing Then
			Try
				tBooksExcel.Application.DisplayAlerts = False
			Catch ex As Exception
				GlobB.Log(1, ex.Message, EventLogEntryType.Error)
			Finally
			End Try
		End If
		If tAppExcel IsNot Nothing Then
			Try
				tAppExcel.ActiveWorkbook.Saved = False
			Catch ex As Exception
				GlobB.Log(2, ex.Message, EventLogEntryType.Error)
			Finally
			End Try
		End If
		If tBookExcel IsNot Nothing Then
			Try
				tBookExcel.Close()
			Catch ex As Exception
				GlobB.Log(3, ex.Message, EventLogEntryType.Error)
			Finally
				' Runs in Finally, so the workbook object is released even when Close throws.
				ModuB.MRComObject(tBookExcel)
			End Try
		End If
		If tBooksExcel IsNot Nothing Then
			Try
				tBooksExcel.Close()
			Catch ex As Exception
				GlobB.Log(4, ex.Message, EventLogEntryType.Error)
			Finally
				ModuB.MRComObject(tBooksExcel)
			End Try
		End If
		If tAppExcel IsNot Nothing Then
			Try
				' The buttons and template objects are removed before Quit, and MRComID(intID)
				' runs whether or not the quit succeeds.
				E900.E900DelBtn(Me)
				ModuB.Template_Close_Object(tAppExcel)
				tAppExcel.Quit()
				tAppExcel = Nothing
			Catch ex As Exception
				GlobB.Log(5, ex.Message, EventLogEntryType.Error)
			Finally
				ModuB.MRComID(intID)
			End Try
		End If
	End Sub
	Public Sub newDateTimePicker_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ModuB.Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		intInd = sender.tag
		If blnShown = True Then
			' ModuB.Wareki is called before the value is reported. An unchecked picker reports
			' Nothing instead of its date.
			ModuB.Wareki(Me, sender)
			If sender.checked = True Then
				ModuB.Change(Me, intInd, sender.value)
			Else
				ModuB.Change(Me, intInd, Nothing)
			End If
		End If
	End Sub
	Public Sub newMaskedTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ModuB.Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newMaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		intInd = sender.tag
		If blnShown = True Then
			ModuB.Change(Me, intInd, sender.text)
		End If
	End Sub
	Public Sub newNumericUpDown_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ModuB.Got_Focus(sender)
	End Sub
	''' <summary>
	''' Records the control in the NumUD field before opening the calculator, so newSSNum_Change
	''' knows which control to update.
	''' </summary>
	Public Sub newNumericUpDown_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If blnNumUD = False Then
			NumUD = sender
			ModuB.Load_Calc(Me, sender)
		End If
	End Sub
	Public Sub newNumericUpDown_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		blnNumUD = False
		' F4 opens the calculator without checking blnNumUD, since KeyUp has just cleared it.
		If e.KeyCode = Windows.Forms.Keys.F4 Then
			NumUD = sender
			ModuB.Load_Calc(Me, sender)
		End If
	End Sub
	Public Sub newNumericUpDown_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		blnNumUD = False
	End Sub
	Public Sub newNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		intInd = sender.tag
		If blnShown = True Then
			ModuB.Change(Me, intInd, sender.value)
		End If
		' Set after reporting and even before Shown, so any value change blocks the next
		' double-click until a key or mouse button is released.
		blnNumUD = True
	End Sub
	Public Sub newTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ModuB.Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		intInd = sender.tag
		If blnShown = True Then
			ModuB.Change(Me, intInd, sender.text)
		End If
	End Sub
	Public Sub newLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ModuB.Got_Focus_VSViewPort(Me, sender)
	End Sub
	Public Sub newLabel_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim intInd As Integer
		intInd = sender.tag
		Dim tempfile As String
		Dim res2 As Boolean
		' The temporary file name is built from the index, so a label with tag 5 uses temp5.xls.
		tempfile = "temp" & intInd & ".xls"
		Dim res1 As Boolean
		' The label's current visibility is passed to OLE_File, and the label is hidden only when
		' that call returns True, before OLE_Edit is called.
		res2 = ModuB.OLE_File(Me, tempfile, sender.Visible)
		If res2 = True Then
			sender.Visible = False
			res1 = ModuB.OLE_Edit(Me, intInd)
			If res1 = True Then
			End If
		End If
	End Sub
	Public Sub newLabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		Dim intInd As Integer = sender.tag
		Select Case e.Button
			Case Windows.Forms.MouseButtons.Left
			Case Windows.Forms.MouseButtons.Right
				'イメージ取込メニュー
				Me.intInd = intInd
				N100F.actFrm = Me
				K000B.K000_FJMnu(Me)
		End Select
	End Sub
	Public Sub Sheet_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDown
		Dim myControl As System.Windows.Forms.Control
		Select Case e.Button
			Case Windows.Forms.MouseButtons.Left
				' Clicking the sheet does not move focus to the TabPage that holds the controls,
				' so focus is moved to TabControl2 explicitly.
				TabControl2.Focus() 'コントロールが乗っているｼｰﾄ（TabPage）にフォーカスが切り替わらないため。
			Case Windows.Forms.MouseButtons.Right
				For Each myControl In sender.Controls
					If TypeOf myControl Is Panel Then
						' Only panels named ole_panel followed by their own Tag are hit-tested.
						If myControl.Name = ("ole_panel") & CStr(myControl.Tag) Then
							' The bounds are inclusive; a panel with Left 10 and Width 100, for
							' example, accepts X from 10 to 110.
							If (e.X >= myControl.Left And _
							 e.X <= (myControl.Left + myControl.Width)) AndAlso _
							 (e.Y >= myControl.Top And _
							 e.Y <= (myControl.Top + myControl.Height)) Then
								'内容編集メニュー
								intInd = CInt(myControl.Tag)
								N100F.actFrm = Me
								K000B.K000_FJMnu(Me)
								N100F.P09.Show(sender, e.X, e.Y)
							End If
						End If
					End If
				Next
		End Select
	End Sub
	Public Sub Sheet_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDoubleClick
		Dim myControl As System.Windows.Forms.Control
		Dim intInd As Integer
		' When TabControl1.Tag is True, the double-click is forwarded to the click handler of
		' E900F's command button 37 and panels are not hit-tested.
		If TabControl1.Tag = True Then
			For Each f In My.Application.OpenForms
				If f.Name = "E900F" Then
					f.Command_Renamed_Click(f.Command_Renamed.Item(37), New System.EventArgs)
					Exit For
				End If
			Next
		Else
			For Each myControl In sender.Controls
				If TypeOf myControl Is Panel Then
					If myControl.Name = ("ole_panel") & CStr(myControl.Tag) Then
						If (e.X >= myControl.Left And _
						 e.X <= (myControl.Left + myControl.Width)) AndAlso _
						 (e.Y >= myControl.Top And _
						 e.Y <= (myControl.Top + myControl.Height)) Then
							'OLEの編集
							intInd = myControl.Tag
							Dim blnRet As Boolean = ModuB.OLE_Edit(Me, intInd)
							If blnRet = True Then
							End If
						End If
					End If
				End If
			Next
		End If
	End Sub
	''' <summary>
	''' Hides the conditional E900F buttons first and then shows them again from the state of the
	''' matching E310F window, so buttons left over from the previous tab never stay visible.
	''' </summary>
	Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
		'ポップアップメニューロック
		Dim F As Object
		For Each F In My.Application.OpenForms
			If F.Name = "E900F" Then
				F.Command_Renamed.Item(20).Visible = False
				F.Command_Renamed.Item(21).Visible = False
				F.Command_Renamed.Item(22).Visible = False
				F.Command_Renamed.Item(24).Visible = False
				F.Command_Renamed.Item(25).Visible = False
				F.Command_Renamed.Item(30).Visible = False
				F.Command_Renamed.Item(40).Visible = False
				If sender.SelectedIndex > 0 Then
					Dim E300F As Object
					For Each E300F In My.Application.OpenForms
						If E300F.Name = "E310F" Then
							If sender.SelectedIndex = E300F.intTab Then
								' An even Panel1.Tag means item input. In that case rows can be
								' added only when t_0040_AddUnboundRows is True, and an odd tag
								' shows none of those buttons.
								Select Case CShort(E300F.Panel1.Tag) Mod 2 '項目入力 or イメージ参照
									Case 0
										'項目入力
										If E300F.t_0040_AddUnboundRows = True Then
											F.Command_Renamed.Item(20).Visible = True
											F.Command_Renamed.Item(21).Visible = True
											F.Command_Renamed.Item(22).Visible = True
											F.Command_Renamed.Item(24).Visible = True
											F.Command_Renamed.Item(25).Visible = True
										End If
									Case 1
								End Select
								' Buttons 30 and 40 appear only when their strings are non-empty
								' and carry those strings in their Tag, and button 40 also shows
								' strSet as its text.
								If Len(E300F.strGet) > 0 Then
									F.Command_Renamed.Item(30).tag = E300F.strGet
									F.Command_Renamed.Item(30).Visible = True
								End If
								If Len(E300F.strPut) > 0 Then
									F.Command_Renamed.Item(40).tag = E300F.strPut
									F.Command_Renamed.Item(40).Visible = True
									F.Command_Renamed.Item(40).Text = E300F.strSet
								End If
								Exit For
							End If
						End If
					Next
					' Button 45 is visible only while the first tab is selected.
					F.Command_Renamed.Item(45).Visible = False
				Else
					F.Command_Renamed.Item(45).Visible = True
				End If
				Exit For
			End If
		Next
		' Returning to the first tab updates lngMID from the current TabControl2 page, which later
		' goes to Change_End, and reopens that page's framer from the file.
		If sender.SelectedIndex = 0 Then '項目入力
			Dim intTab As Integer = TabControl2.SelectedIndex
			Dim TP As ModuB.TabPage_Parameter
			TP = New ModuB.TabPage_Parameter
			TabPageArray_Get(intTab, TP)
			lngMID = TP.lngMID
			Dim intSheet As Short = TP.intSheet
			Dim TabPanel As Panel
			TabPanel = TabControl2.TabPages(intTab).Controls("Panel" & intTab)
			Dim Mdcnt1 As AxFramerControl = TabPanel.Controls("AxFramer" & intTab)
			Mdcnt1.Close()
			' The file is read from the Manufacturer and product folder under the user temp path
			' and opened read-only as an Excel.Sheet document.
			Mdcnt1.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & TP.strFile, True, "Excel.Sheet", "", "")
			Mdcnt1 = Nothing
			TabPanel = Nothing
		End If
	End Sub
	Private Sub E300F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		blnShown = True
	End Sub
	Private Sub TabControl2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl2.MouseWheel
		'ｽｸﾛｰﾙ制限
		With sender.TabPages(sender.SelectedIndex)
			' The AutoScrollPosition getter returns negative offsets, but the setter takes
			' positive ones, so X and Y are negated. For example, with the page scrolled 100 down
			' (getter Y = -100) and a wheel Delta of -120, the new offset is 220.
			.AutoScrollPosition = New Point(-.AutoScrollPosition.X, -.AutoScrollPosition.Y - e.Delta)
		End With
	End Sub
	''' <summary>
	''' Every framer except the last entry is closed first, and then the editor for the newly
	''' selected page is loaded.
	''' </summary>
	Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
		'アクティブじゃないスプレッドの選択を解除しておく
		Dim intTabCnt As Integer
		Dim TabPanel As Panel
		For intTabCnt = 0 To TabPageArray_Count() - 2 'テンプレートが空（最後の）シート
			TabPanel = sender.TabPages(intTabCnt).Controls("Panel" & intTabCnt)
			Dim Mdcnt1 As AxFramerControl = TabPanel.Controls("AxFramer" & intTabCnt)
			Mdcnt1.Close()
			Mdcnt1 = Nothing
			TabPanel = Nothing
		Next
		With sender.TabPages(sender.SelectedIndex)
			' A page with AutoScroll enabled gets item editing through E900TmpCha; other pages get
			' the image view through E900Tmp.
			If .AutoScroll = True Then
				E900.E900TmpCha(Me) '項目編集
			Else
				E900.E900Tmp(Me) 'イメージ参照
			End If
		End With
	End Sub
	Private Sub tAppExcel_WorkbookActivate(ByVal Wb As Object) Handles tAppExcel.WorkbookActivate
		For Each f In My.Application.OpenForms
			If f.Name = "E900F" Then
				f.RadioButtonArray(0).Checked = True
				Exit For
			End If
		Next
	End Sub
	Private Sub tAppExcel_WorkbookBeforeClose(ByVal Wb As Object, ByRef Cancel As Boolean) Handles tAppExcel.WorkbookBeforeClose
		' While the form is not closing, any workbook close started from Excel is cancelled.
		If blnClose = False Then
			Cancel = True
		End If
	End Sub
	Private Sub tAppExcel_SheetChange(ByVal Sh As Object, ByVal Target As Microsoft.Office.Interop.Excel.Range) Handles tAppExcel.SheetChange
		' Marks the form as changed before ModuB.Change_End is called with the current tool, user
		' and master IDs.
		intChange = -1
		If ModuB.Change_End(Me, intTool, lngUID, lngMID) = True Then
		End If
	End Sub
	''' <summary>
	''' Screen updating stays off while the Q000F dialog runs. On OK, the workbook is marked saved,
	''' saved to disk and flagged as changed.
	''' </summary>
	Private Sub tButton_Click(ByVal Ctrl As Microsoft.Office.Core.CommandBarButton, ByRef CancelDefault As Boolean) Handles tButton1.Click, tButton2.Click
		tAppExcel.ScreenUpdating = False
		Call ModuB.PBar(-1, 3, Me.Text & " 幅調整中")
		Call ModuB.PBar(4, 0, "")
		Dim P As Q000F
		P = New Q000F
		P.Text = Me.Text & " 幅調整中"
		P.strMode = "E900"
		P.frm = Me
		If P.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			Call ModuB.PBar(4, 0, "")
			tAppExcel.ActiveWorkbook.Saved = True
			tAppExcel.ActiveWorkbook.Save()
			intChange = -1
		End If
		Call ModuB.PBar(4, 0, "")
		Call ModuB.PBar(1, 0, "")
		tAppExcel.ScreenUpdating = True
	End Sub
	'ｽﾌﾟﾚｯﾄﾞで入力されたときのみ
	Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As ChangeEventArgs)
		' Copies the first cell of the calculator spread into the NumUD field set by DoubleClick
		' or F4, then removes the spread from that control.
		NumUD.Value = sender.sheets(0).GetValue(0, 0)
		NumUD.Controls.Remove(sender)
	End Sub
End Class
