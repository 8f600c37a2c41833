' Deletes, through the data manager, the stored rows that belong to one estimate number in six
' estimate tables, using the in-memory design-document dataset to decide which tables hold such
' rows. Each table is filtered on the estimate number and grouped into distinct document/estimate
' pairs. A delete is issued only for tables with at least one match. Any exception is logged and
' turns into a False result instead of propagating.
Option Explicit On
Option Strict On

Imports FenleTra
Imports DalvoNor.Model

''' <summary>
''' 設計書積算DataSet
''' </summary>
Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
	Inherits ViewModel_T031_設計書_積算


#Region "メンバー"

#End Region

#Region "設計書積算"
	''' <summary>
	''' 設計書積算のテーブルのレコードを削除する
	''' </summary>
	Friend Overrides Function delete_積算_複数設計書レコード(コピー先積算No As Integer) As Boolean
		Try
			' Only rows already loaded into _dsSekkeisyo are seen here, so a table counts as
			' affected only if its cached copy has rows for the estimate.
			Dim レコード = _dsSekkeisyo.T031.Where(Function(a) a.L001_積算No = コピー先積算No)
			' Grouping collapses the rows to one entry per distinct (設計書No, 積算No) pair, so three
			' T031 rows under one document give a single group. The query is deferred and runs
			' again at each enumeration.
			Dim group_l0 = レコード.Select(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}) _
				.GroupBy(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}, Function(a, b) New With {.L000_設計書No = a.L000_設計書No, .L001_積算No = a.L001_積算No, .g = b})
			' An empty match skips the database call, so a table with no cached rows for this
			' estimate is left untouched.
			If group_l0.Count > 0 Then
				' The document number passed is this object's 設計書No, not the grouped L000 values.
				' The list holds one 積算No per group.
				_dm_Sekkeisyo.ADO_DELETE_T031_L000_L001_IN(CInt(設計書No), group_l0.Select(Function(a) a.L001_積算No).ToList)
			End If
			Dim group_l1 = _dsSekkeisyo.T040.Where(Function(a) a.L001_積算No = コピー先積算No).Select(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}) _
				.GroupBy(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}, Function(a, b) New With {.L000_設計書No = a.L000_設計書No, .L001_積算No = a.L001_積算No, .g = b})
			If group_l1.Count > 0 Then
				_dm_Sekkeisyo.ADO_DELETE_T040_L000_L001_IN(CInt(設計書No), group_l1.Select(Function(a) a.L001_積算No).ToList)
			End If
			Dim group_l2 = _dsSekkeisyo.T041.Where(Function(a) a.L001_積算No = コピー先積算No).Select(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}) _
				.GroupBy(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}, Function(a, b) New With {.L000_設計書No = a.L000_設計書No, .L001_積算No = a.L001_積算No, .g = b})
			If group_l2.Count > 0 Then
				_dm_Sekkeisyo.ADO_DELETE_T041_L000_L001_IN(CInt(設計書No), group_l2.Select(Function(a) a.L001_積算No).ToList)
			End If
			Dim group_l3 = _dsSekkeisyo.T042.Where(Function(a) a.L001_積算No = コピー先積算No).Select(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}) _
				.GroupBy(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}, Function(a, b) New With {.L000_設計書No = a.L000_設計書No, .L001_積算No = a.L001_積算No, .g = b})
			If group_l3.Count > 0 Then
				_dm_Sekkeisyo.ADO_DELETE_T042_L000_L001_IN(CInt(設計書No), group_l3.Select(Function(a) a.L001_積算No).ToList)
			End If
			Dim group_l4 = _dsSekkeisyo.T043.Where(Function(a) a.L001_積算No = コピー先積算No).Select(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}) _
				.GroupBy(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_積算No = a.L001_積算No}, Function(a, b) New With {.L000_設計書No = a.L000_設計書No, .L001_積算No = a.L001_積算No, .g = b})
			If group_l4.Count > 0 Then
				_dm_Sekkeisyo.ADO_DELETE_T043_L000_L001_IN(CInt(設計書No), group_l4.Select(Function(a) a.L001_積算No).ToList)
			End If
			' T000 keys its estimate on L001_設計書階層積算No rather than L001_積算No. It is handled last,
			' after the five other tables.
			Dim group_l5 = _dsSekkeisyo.T000.Where(Function(a) a.L001_設計書階層積算No = コピー先積算No).Select(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_設計書階層積算No = a.L001_設計書階層積算No}) _
				.GroupBy(Function(a) New With {Key .L000_設計書No = a.L000_設計書No, Key .L001_設計書階層積算No = a.L001_設計書階層積算No}, Function(a, b) New With {.L000_設計書No = a.L000_設計書No, .L001_設計書階層積算No = a.L001_設計書階層積算No, .g = b})
			If group_l5.Count > 0 Then
				_dm_Sekkeisyo.ADO_DELETE_T000_L000_L001_IN(CInt(設計書No), group_l5.Select(Function(a) a.L001_設計書階層積算No).ToList)
			End If
			Return True
		Catch ex As Exception
			' Deletes issued before the failure are not undone here. The caller only learns of the
			' failure through the False result.
			myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
			myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
			Return False
		End Try
	End Function


#End Region

End Class
