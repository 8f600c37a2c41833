' Decides, each time one of three context menus opens, which of its items the user sees. p03 and
' p04 work out flags from the name of the active child form in Me.actFrm, and sometimes from that
' form's mode value read through ModuB.Option_Value_Get. Each flag then sets both Enabled and
' Visible, so an item that is turned off disappears rather than greying out. P08 copies two saved
' settings into check marks. The active form is read late-bound as Object, so every member used
' here (intInd, FpSpread1, TDBGrid, Option_Renamed, intFind) must exist on that form or the call
' fails at runtime.
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports ADODB
Partial Friend Class N100F
	Inherits System.Windows.Forms.Form
#Region " context menu "
	''' <summary>
	''' The Short flags start at 0, so any branch that never sets a flag leaves that item hidden.
	''' </summary>
	Private Sub p03_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles p03.Opening
		Dim actFrm As Object = Me.actFrm
		Dim intP03Enabled As Short
		Dim intP03m0101Enabled As Short
		Dim intP03m0108Enabled As Short
		Dim intP03m0201Enabled As Short
		Dim intP03m0202Enabled As Short
		Dim intP03m0203Enabled As Short
		Dim intMod As Object
		Select Case actFrm.Name
			Case "E310F"
				intP03Enabled = False
				' Even intInd checks FpSpread1. An odd intInd matches no case here, so both flags
				' stay 0 and the items stay hidden.
				intMod = actFrm.intInd Mod 2
				Select Case intMod
					'Biết
					Case 0
						' The items are hidden only when the active row is the last row and its
						' row label is "*". Any other row shows them.
						If actFrm.FpSpread1.ActiveSheet.ActiveRowIndex = actFrm.FpSpread1.ActiveSheet.RowCount - 1 Then
							If actFrm.FpSpread1.ActiveSheet.GetRowLabel(actFrm.FpSpread1.ActiveSheet.ActiveRowIndex, 0) = "*" Then
								intP03m0101Enabled = False
								intP03m0108Enabled = False
							Else
								intP03m0101Enabled = True
								intP03m0108Enabled = True
							End If
						Else
							intP03m0101Enabled = True
							intP03m0108Enabled = True
						End If
				End Select
			Case "E410F"
				intP03Enabled = False
				intMod = actFrm.intInd Mod 2
				Select Case intMod
					'Có X
					Case 0
						If actFrm.FpSpread1.ActiveSheet.ActiveRowIndex = actFrm.FpSpread1.ActiveSheet.RowCount - 1 Then
							If actFrm.FpSpread1.ActiveSheet.GetRowLabel(actFrm.FpSpread1.ActiveSheet.ActiveRowIndex, 0) = "*" Then
								intP03m0101Enabled = False
								intP03m0108Enabled = False
							Else
								intP03m0101Enabled = True
								intP03m0108Enabled = True
							End If
						Else
							intP03m0101Enabled = True
							intP03m0108Enabled = True
						End If
						'Không có X
					Case 1
						' Odd intInd values check the second spread, FpSpread2, with the same
						' last-row rule.
						If actFrm.FpSpread2.ActiveSheet.ActiveRowIndex = actFrm.FpSpread2.ActiveSheet.RowCount - 1 Then
							If actFrm.FpSpread2.ActiveSheet.GetRowLabel(actFrm.FpSpread2.ActiveSheet.ActiveRowIndex, 0) = "*" Then
								intP03m0101Enabled = False
								intP03m0108Enabled = False
							Else
								intP03m0101Enabled = True
								intP03m0108Enabled = True
							End If
						Else
							intP03m0101Enabled = True
							intP03m0108Enabled = True
						End If
				End Select
			Case "F100F"
				intP03Enabled = False
				intP03m0101Enabled = True
				intP03m0108Enabled = True
			Case "F200F"
				intP03Enabled = False
				' Integer division pairs the grids: intInd 3 or 4 gives (2 or 3)\2*2 = 2, which
				' checks grids 3 and 4, and intInd 1 or 2 checks grids 1 and 2. The items show
				' only when both grids in the pair allow adding rows.
				intP03m0101Enabled = actFrm.TDBGrid((actFrm.intInd - 1) \ 2 * 2 + 1).AllowAddNew And actFrm.TDBGrid((actFrm.intInd - 1) \ 2 * 2 + 2).AllowAddNew
				intP03m0108Enabled = actFrm.TDBGrid((actFrm.intInd - 1) \ 2 * 2 + 1).AllowAddNew And actFrm.TDBGrid((actFrm.intInd - 1) \ 2 * 2 + 2).AllowAddNew
			Case "F101F", "F102F"
				intP03Enabled = False
				intP03m0101Enabled = False
				intP03m0108Enabled = False
			Case "M000F", "M010F", "M020F", "M030F", "M040F", "M050F"
				' Only mode values 0 and 1 are handled. Any other value leaves every flag 0.
				Select Case ModuB.Option_Value_Get(actFrm.Option_Renamed)
					Case 0
						intP03Enabled = True
						intP03m0101Enabled = False
						intP03m0108Enabled = False
						' intFind -1 and -2 pick fixed patterns. For values of 0 or more, p03m0202
						' is on only when intFind equals the current grid index.
						Select Case actFrm.intFind
							Case -1
								intP03m0201Enabled = True
								intP03m0202Enabled = True
								intP03m0203Enabled = False
							Case -2
								intP03m0201Enabled = True
								intP03m0202Enabled = False
								intP03m0203Enabled = actFrm.TDBGrid(actFrm.intInd).ColumnFooters
							Case Is >= 0
								intP03m0201Enabled = False
								If actFrm.intFind = actFrm.intInd Then
									intP03m0202Enabled = True
								Else
									intP03m0202Enabled = False
								End If
								intP03m0203Enabled = True
						End Select
						' This loop reuses actFrm for each open form, so after it the variable no
						' longer points at the active form.
						For Each actFrm In My.Application.OpenForms
							If actFrm.Name = "G100F" Then
								intP03Enabled = False
							End If
						Next
					Case 1
						intP03Enabled = False
						intP03m0101Enabled = True
						intP03m0108Enabled = False
						intP03m0201Enabled = False
						intP03m0202Enabled = False
						intP03m0203Enabled = False
				End Select
			' Works like the M forms, except it reads grid 0 and turns on p03m0202 for any intFind
			' of 0 or more.
			Case "H000F"
				Select Case ModuB.Option_Value_Get(actFrm.Option_Renamed)
					Case 0
						intP03Enabled = True
						intP03m0101Enabled = False
						intP03m0108Enabled = False
						Select Case actFrm.intFind
							Case -1
								intP03m0201Enabled = True
								intP03m0202Enabled = True
								intP03m0203Enabled = False
							Case -2
								intP03m0201Enabled = True
								intP03m0202Enabled = False
								intP03m0203Enabled = actFrm.TDBGrid(0).ColumnFooters
							Case Is >= 0
								intP03m0201Enabled = False
								intP03m0202Enabled = True
								intP03m0203Enabled = actFrm.TDBGrid(0).ColumnFooters
						End Select
					Case 1
						intP03Enabled = False
						intP03m0101Enabled = False
						intP03m0108Enabled = False
						intP03m0201Enabled = False
						intP03m0202Enabled = False
						intP03m0203Enabled = False
				End Select
			' Forms not named above get every item.
			Case Else
				intP03Enabled = True
				intP03m0101Enabled = True
				intP03m0108Enabled = True
				intP03m0201Enabled = True
				intP03m0202Enabled = True
				intP03m0203Enabled = True
		End Select
		' p03m0102, p03m0103 and p03m0109 follow the p03m0101 flag. A nonzero Short converts to
		' True, and 0 converts to False.
		With p03
			.Items("p03m0101").Enabled = intP03m0101Enabled
			.Items("p03m0101").Visible = intP03m0101Enabled
			.Items("p03m0102").Enabled = intP03m0101Enabled
			.Items("p03m0102").Visible = intP03m0101Enabled
			.Items("p03m0103").Enabled = intP03m0101Enabled
			.Items("p03m0103").Visible = intP03m0101Enabled
			.Items("p03m0108").Enabled = intP03m0108Enabled
			.Items("p03m0108").Visible = intP03m0108Enabled
			.Items("p03m0109").Enabled = intP03m0101Enabled
			.Items("p03m0109").Visible = intP03m0101Enabled
		End With
		' These separators are hidden again on every opening, whatever the flags are.
		p03m0231.Visible = False	'Separator02
		p03m0232.Visible = False	'Separator03
		p03m0233.Visible = False	'Separator04
	End Sub
	Private Sub p04_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles p04.Opening
		Dim actFrm As Object = Me.actFrm
		Dim intP04Enabled As Short
		Dim intP04m0107Enabled As Short
		Select Case actFrm.Name
			Case "H000F"
				' In mode 0 everything is hidden. In mode 1, p04m0107, p04m0203 and their
				' separators show, while p04m0140 and p04m0240 stay hidden. Other mode values hide
				' everything.
				Select Case ModuB.Option_Value_Get(actFrm.Option_Renamed)
					Case 0
						intP04Enabled = False
						intP04m0107Enabled = False
					Case 1
						intP04Enabled = True
						intP04m0107Enabled = False
				End Select
			Case Else
				intP04Enabled = True
				intP04m0107Enabled = True
		End Select
		With p04
			.Items("p04m0107").Enabled = intP04Enabled
			.Items("p04m0107").Visible = intP04Enabled
			.Items("p04Separator01").Visible = intP04Enabled
			.Items("p04m0140").Enabled = intP04m0107Enabled
			.Items("p04m0140").Visible = intP04m0107Enabled
			.Items("p04Separator02").Visible = intP04Enabled
			.Items("p04m0203").Enabled = intP04Enabled
			.Items("p04m0203").Visible = intP04Enabled
			.Items("p04m0240").Enabled = intP04m0107Enabled
			.Items("p04m0240").Visible = intP04m0107Enabled
		End With
		' p04m0231 is hidden on every opening.
		p04m0231.Visible = False
	End Sub
	Private Sub P08_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles P08.Opening
		' The check marks are read from My.Settings on each opening, so a setting changed
		' elsewhere appears the next time the menu opens.
		p08m0160.Checked = My.Settings.O000F_Grid_LeftTop
		p08m0161.Checked = My.Settings.O000F_Grid_WidthHeight
	End Sub
#End Region
End Class
