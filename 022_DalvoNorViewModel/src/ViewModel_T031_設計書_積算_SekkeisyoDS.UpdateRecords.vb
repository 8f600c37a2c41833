' Part of the SekkeisyoDS view model that overrides two update hooks working on the in-memory
' Sekkeisyo dataset. The first writes an edited name into a parameter string on a T040 row picked
' by the multiple-design-document number. The second marks the chosen T031 estimate row, and rows
' derived from its number, as needing recalculation.
Option Strict Off
Imports DalvoNor.ViewModel
Imports System.Windows.Controls
Imports GrapeCity.Windows.SpreadGrid.Data
Imports GrapeCity.Windows.SpreadGrid
Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Common.SkCommon
Imports FenleTra.Common.SkVariable
Imports FenleTra.Model
Imports FenleTra.ViewModel.ViewModelBase

Namespace Global.DalvoNor

'T031_設計書_積算		ViewModel_T031_設計書_積算

Namespace ViewModel
Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
	Inherits ViewModel_T031_設計書_積算

#Region "Lコマンド"		'2019/02/06
	Public Overrides Function update_複数設計書レコード(更新_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
		' Counts live T040 rows of this document and estimate above hierarchy 10. When none exist,
		' T040 is first filled for the document.
		Dim l10数量 = _dsSekkeisyo.T040.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID > 10).Count
		If l10数量 < 1 Then
			If _dm_Sekkeisyo.T040_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then Return False
		End If
		' The target row sits under estimate 0 at hierarchy 10 plus the number, e.g. number 2
		' gives 12. If no row matches, the method still returns True.
		Dim dr As DalvoNor.Model.DataSet_Sekkeisyo.T040Row = _dsSekkeisyo.T040.FirstOrDefault(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 0 AndAlso c.L002_階層ID = 10 + 更新_複数設計書No)
		If dr IsNot Nothing Then
			Dim s = New FenleTra.Common.ObraNex.DalviLin()
			dr.M900_M_予備2 = s.PrmSet(dr.M900_M_予備2, "名称_編集=" & row複数設計書.工事費名)
		End If
		Return True
	End Function
#End Region
#Region "再計算フラグ"		'2019/02/09
	Public Overrides Function Update_再計算フラグ(更新対象積算No As Integer) As Boolean
		Try
			Dim dr = _dsSekkeisyo.T031.FirstOrDefault(Function(c) c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 更新対象積算No)
			If dr IsNot Nothing Then
				' Recalculation and quantity totals are flagged not done. Expense completion is
				' reset to -1 only when it was 1.
				dr.I051_再計算完了 = -1
				dr.L030_階層数量集計完了 = 0
				If dr.I000_経費計算_計算完了 = 1 Then dr.I000_経費計算_計算完了 = -1
			End If
			Dim ar30ar40 As New List(Of Integer)
			ar30ar40.Add(30000)
			ar30ar40.Add(40000)
			ar30ar40.Add(50000)
			ar30ar40.Add(60000)
			ar30ar40.Add(70000)
			ar30ar40.Add(80000)
			' The same reset applies to rows offset by 30000 through 80000, e.g. estimate 5 checks
			' 30005, 40005 and so on up to 80005.
			For Each hai In ar30ar40
				Dim 積算No = hai + 更新対象積算No
				Dim dr30 = _dsSekkeisyo.T031.FirstOrDefault(Function(c) c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算No)
				If dr30 IsNot Nothing Then
					If dr30.I000_経費計算_計算完了 = 1 Then
						dr30.I000_経費計算_計算完了 = -1
					End If
				End If
			Next
			Dim r31ar = _dsSekkeisyo.T031.Where(
				Function(c) c.L000_設計書No = 設計書No AndAlso
				            c.L001_積算No >= 130000 And
				            c.L001_積算No < 140000)
			For Each r31 In r31ar
				' Each row in 130000–139999 maps 30000 lower plus the target, e.g. 130000 with
				' target 5 gives 100005.
				Dim 積算No = r31.L001_積算No - 30000 + 更新対象積算No
				Dim r31back = _dsSekkeisyo.T031.FirstOrDefault(Function(c) c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算No)
				If r31back IsNot Nothing Then
					If r31back.I000_経費計算_計算完了 = 1 Then
						r31back.I000_経費計算_計算完了 = -1
					End If
				End If
			Next
		Catch ex As Exception
			' Errors are logged as warnings to the event and file logs and reported as False.
			myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
			myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
			Return False
		End Try
		Return True
	End Function
#End Region
End Class
End Namespace

End Namespace
