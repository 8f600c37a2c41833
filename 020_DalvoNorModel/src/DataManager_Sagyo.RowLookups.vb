' Finds, lists, re-keys and deletes typed rows in the in-memory DataSet_Sagyo tables, plus one
' DataSet_Sekkeisyo table, by matching integer, short and string key columns with LINQ queries.
' Most methods first return False when the target table is Nothing and then filter that table's
' rows. Single-row getters hand back the first match through a ByRef argument. List getters either
' append to a list the caller supplies or replace it, and the deleters mark every match as
' deleted. Any exception is rethrown as an ApplicationException that carries only the original
' message.
Imports System.Data.SqlClient
Imports FenleTra.Common_Module.Convert_Data_Module

Partial Public Class DataManager_Sagyo
    Inherits DataManager_Base

#Region "DS_Sagyo DataRow"
#Region "U043"
#Region "L001"
#Region "L000 L001"

    ''' <summary>
    ''' Marks every live U043 row with this L000/L001 pair as deleted. It returns True even when no
    ''' row matched, and returns False only when the U043 table itself is Nothing.
    ''' </summary>
    Public Function Delete_U043_L000_L001(ds_Sagyo As DataSet_Sagyo, L000 As Integer, L001 As Integer) As Boolean
        Try

            If ds_Sagyo.U043 Is Nothing Then Return False

            ' ToList takes a snapshot of the matches before any Delete call. Deleting a row that
            ' was added and never accepted removes it from the table, and changing the table while
            ' iterating a lazy query over it would break the loop. Rows already marked Deleted are
            ' filtered out first, so the same row is not deleted twice.
            Dim lstU043 As List(Of DataSet_Sagyo.U043Row) = (From row In ds_Sagyo.U043
                                                             Where row.RowState <> DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso
                                                                row.L001_積算No = L001
                                                             Select row).ToList
            If lstU043.Count > 0 Then
                For i As Integer = 0 To lstU043.Count - 1
                    If Not lstU043(i) Is Nothing Then
                        lstU043(i).Delete()
                    End If
                Next i
            End If
            Return True
        Catch ex As Exception
            ' Only ex.Message is carried into the new exception, so callers lose the original
            ' exception type and stack trace.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

#End Region
#End Region

#Region "U031"
    ''' <summary>
    ''' Deletes all U031 rows for one L000 value. Unlike the L000/L001 overload below, this filter
    ''' does not skip rows whose RowState is already Deleted.
    ''' </summary>
    Public Function Delete_U031_L000(ds_Sagyo As DataSet_Sagyo, L000 As Integer) As Boolean
        Try
            If ds_Sagyo.U031 Is Nothing Then
                Return False
            End If

            ' Materialised with ToList so that the Delete calls below do not change the sequence
            ' being looped over.
            Dim lstU031 = (From row In ds_Sagyo.U031
                          Where row.L000_設計書No = L000).ToList
            If lstU031.Count > 0 Then
                For i As Integer = 0 To lstU031.Count - 1
                    If Not lstU031(i) Is Nothing Then
                        lstU031(i).Delete()
                    End If
                Next i
            End If
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same as Delete_U031_L000, narrowed to a single L001 value and limited to rows that are not
    ''' yet Deleted. It returns True whether or not anything was deleted.
    ''' </summary>
    Public Function Delete_U031_L000_L001(ds_Sagyo As DataSet_Sagyo, L000 As Integer, L001 As Integer) As Boolean
        Try
            If ds_Sagyo.U031 Is Nothing Then
                Return False
            End If

            Dim lstU031 = (From row In ds_Sagyo.U031
                          Where row.RowState <> DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001).ToList
            If lstU031.Count > 0 Then
                For i As Integer = 0 To lstU031.Count - 1
                    If Not lstU031(i) Is Nothing Then
                        lstU031(i).Delete()
                    End If
                Next i
            End If
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Moves every U031 row from From_L000 to To_L000 by rewriting the key column in place. Unlike
    ''' the delete methods, it returns False when no row carried From_L000.
    ''' </summary>
    Public Function Update_U031_From_L000_To_L000(ds_Sagyo As DataSet_Sagyo, From_L000 As Integer, To_L000 As Integer) As Boolean
        Try
            If ds_Sagyo.U031 Is Nothing Then
                Return False
            End If

            ' The Where sequence is lazy. Count enumerates it once, and For Each enumerates it
            ' again. Because only a column value changes and no rows are added or removed, the
            ' second pass still sees the same rows.
            Dim lstU031_update = ds_Sagyo.U031.Where(Function(row) row.L000_設計書No = From_L000)
            If lstU031_update.Count > 0 Then
                For Each row In lstU031_update
                    If Not row Is Nothing Then
                        row.L000_設計書No = To_L000
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Wraps the first U031 row matching L000/L001 in a new Row_U031 and returns it through
    ''' dr_U031. When False is returned, dr_U031 keeps whatever value the caller passed in. This
    ''' query has no RowState filter, unlike GetRow_U031_L000_L001.
    ''' </summary>
    Public Function Get_U031_L000_L001(ds_Sagyo As DataSet_Sagyo, ByRef dr_U031 As Row_U031, L000 As Integer, L001 As Integer) As Boolean

        Try
            If ds_Sagyo.U031 Is Nothing Then
                Return False
            End If

            Dim lstU031 = From row In ds_Sagyo.U031
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001
            If lstU031.Count > 0 Then
                ' If several rows match, the one that comes first in table order is used.
                dr_U031 = New Row_U031(lstU031.FirstOrDefault)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the typed U031Row itself rather than a Row_U031 wrapper, so any change the caller
    ''' makes to dr_U031 lands directly in the DataSet. Rows already marked Deleted are not matched.
    ''' </summary>
    Public Function GetRow_U031_L000_L001(ds_Sagyo As DataSet_Sagyo, ByRef dr_U031 As DataSet_Sagyo.U031Row, L000 As Integer, L001 As Integer) As Boolean

        Try
            If ds_Sagyo.U031 Is Nothing Then
                Return False
            End If

            Dim lstU031 = From row In ds_Sagyo.U031
                          Where row.RowState <> DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001
            If lstU031.Count > 0 Then
                dr_U031 = lstU031.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends the U031 rows for L000 to the list the caller passes in. The list must already exist
    ''' and is not cleared first, so calling this twice with the same list adds the same rows twice.
    ''' </summary>
    Public Function GetList_U031_L000(ds_Sagyo As DataSet_Sagyo, ByRef lstU031 As List(Of DataSet_Sagyo.U031Row), L000 As Integer) As Boolean
        Try
            If ds_Sagyo.U031 Is Nothing Then
                Return False
            End If

            Dim lstU031_Temp = From row In ds_Sagyo.U031
                          Where row.L000_設計書No = L000
            If lstU031_Temp.Count > 0 Then
                For Each row In lstU031_Temp
                    If Not row Is Nothing Then
                        lstU031.Add(row)
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same appending behaviour as GetList_U031_L000, restricted to one L001 value.
    ''' </summary>
    Public Function GetList_U031_L000_L001(ds_Sagyo As DataSet_Sagyo, ByRef lstU031 As List(Of DataSet_Sagyo.U031Row), L000 As Integer, L001 As Integer) As Boolean
        Try
            If ds_Sagyo.U031 Is Nothing Then
                Return False
            End If

            Dim lstU031_Temp = From row In ds_Sagyo.U031
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001
            If lstU031_Temp.Count > 0 Then
                For Each row In lstU031_Temp
                    If Not row Is Nothing Then
                        lstU031.Add(row)
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Looks up a single U000 row. Here L001 and L002 are matched against the columns
    ''' L001_設計書階層積算No and L002_設計書階層カウントNo, not the L001_積算No and L002_階層ID columns used by the
    ''' other tables.
    ''' </summary>
    Public Function GetRow_U000_L000_L001_L002(ds_Sagyo As DataSet_Sagyo, ByRef dr_U000 As DataSet_Sagyo.U000Row, L000 As Integer, L001 As Integer, L002 As Integer) As Boolean
        Try
            If ds_Sagyo.U000 Is Nothing Then
                Return False
            End If

            Dim lstU000 = From row In ds_Sagyo.U000
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_設計書階層積算No = L001 AndAlso
                              row.L002_設計書階層カウントNo = L002
            If lstU000.Count > 0 Then
                dr_U000 = lstU000.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the first U040 row matching L000, L001 and L002 through dr_U040. When False is
    ''' returned, dr_U040 is not touched.
    ''' </summary>
    Public Function GetRow_U040_L000_L001_L002(ds_Sagyo As DataSet_Sagyo, ByRef dr_U040 As DataSet_Sagyo.U040Row,
                                             L000 As Integer, L001 As Integer, L002 As Integer) As Boolean
        Try
            If ds_Sagyo.U040 Is Nothing Then
                Return False
            End If

            Dim lstU040 = From row In ds_Sagyo.U040
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001 AndAlso
                              row.L002_階層ID = L002
            If lstU040.Count > 0 Then
                dr_U040 = lstU040.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#Region "U041"
    ''' <summary>
    ''' All five values must match for a row to be found: L000, L001, L002, the I000 category as a
    ''' Short, and the line number L004. The first match in table order is returned.
    ''' </summary>
    Public Function GetRow_U041_L000_L001_L002_I000_L004(ds_Sagyo As DataSet_Sagyo, ByRef dr_U041 As DataSet_Sagyo.U041Row,
                                                         L000 As Integer, L001 As Integer, L002 As Integer, I000 As Short, L004 As Integer) As Boolean
        Try
            If ds_Sagyo.U041 Is Nothing Then
                Return False
            End If

            Dim lstU041 = From row In ds_Sagyo.U041
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001 AndAlso
                              row.L002_階層ID = L002 AndAlso
                              row.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = I000 AndAlso
                              row.L004_区分行 = L004
            If lstU041.Count > 0 Then
                dr_U041 = lstU041.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region
#Region "U042"

    ''' <summary>
    ''' Unlike the GetList methods, this one replaces the caller's list reference with a new list,
    ''' so any list passed in is discarded rather than added to. When nothing matches, lstU042 is
    ''' left unchanged.
    ''' </summary>
    Public Function Getlst_U042_L000_L001_I000(ds_Sagyo As DataSet_Sagyo, ByRef lstU042 As List(Of DataSet_Sagyo.U042Row),
                                             L000 As Integer, L001 As Integer, I000 As Short) As Boolean

        Try
            If ds_Sagyo.U042 Is Nothing Then
                Return False
            End If

            Dim lstU042_temp = From row In ds_Sagyo.U042
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001 AndAlso
                              row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = I000
            If lstU042_temp.Count > 0 Then
                lstU042 = lstU042_temp.ToList
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Does the same thing as Getlst_U042_L000_L001_I000, but reads table T042 of a
    ''' DataSet_Sekkeisyo instead of the working DataSet_Sagyo.
    ''' </summary>
    Public Function Getlst_T042_L000_L001_I000(ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef lstT042 As List(Of DataSet_Sekkeisyo.T042Row),
                                             L000 As Integer, L001 As Integer, I000 As Short) As Boolean

        Try
            If ds_Sekkeisyo.T042 Is Nothing Then
                Return False
            End If

            Dim lstT042_temp = From row In ds_Sekkeisyo.T042
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001 AndAlso
                              row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = I000
            If lstT042_temp.Count > 0 Then
                lstT042 = lstT042_temp.ToList
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The string key A001 is compared with the VB = operator. Whether that comparison is
    ''' case-sensitive therefore depends on the project's Option Compare setting.
    ''' </summary>
    Public Function GetRow_U042_L000_L001_L002_I000_A001(ds_Sagyo As DataSet_Sagyo, ByRef dr_U042 As DataSet_Sagyo.U042Row,
                                             L000 As Integer, L001 As Integer, L002 As Integer, I000 As Short, A001 As String) As Boolean

        Try
            If ds_Sagyo.U042 Is Nothing Then
                Return False
            End If

            Dim lstU042 = From row In ds_Sagyo.U042
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001 AndAlso
                              row.L002_階層ID = L002 AndAlso
                              row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = I000 AndAlso
                              row.A001_Key_変数名_一覧名_規格順序_選択順 = A001
            If lstU042.Count > 0 Then
                dr_U042 = lstU042.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends the matching U041 rows to the caller's list in the order they appear in the table.
    ''' No sorting is applied here, so callers that need rows ordered by L004 must sort the list
    ''' themselves.
    ''' </summary>
    Public Function GetList_U041_L000_L001_L002_I000_ORDERBY_L004(ds_Sagyo As DataSet_Sagyo, ByRef lstU041 As List(Of DataSet_Sagyo.U041Row),
                                             L000 As Integer, L001 As Integer, L002 As Integer, I000 As Short) As Boolean

        Try
            If ds_Sagyo.U041 Is Nothing Then
                Return False
            End If

            Dim lstU041_temp = From row In ds_Sagyo.U041
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001 AndAlso
                              row.L002_階層ID = L002 AndAlso
                              row.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = I000
            If lstU041_temp.Count > 0 Then
                For Each row In lstU041_temp
                    If Not row Is Nothing Then
                        lstU041.Add(row)
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends the matching U042 rows to the caller's list, sorted by the A001 key.
    ''' </summary>
    Public Function GetList_U042_L000_L001_L002_I000_ORDERBY_A001(ds_Sagyo As DataSet_Sagyo, ByRef lstU042 As List(Of DataSet_Sagyo.U042Row),
                                             L000 As Integer, L001 As Integer, L002 As Integer, I000 As Short) As Boolean
        Try
            If ds_Sagyo.U042 Is Nothing Then
                Return False
            End If

            Dim lstU042_Temp = From row In ds_Sagyo.U042
                          Where row.L000_設計書No = L000 AndAlso
                              row.L001_積算No = L001 AndAlso
                              row.L002_階層ID = L002 AndAlso
                              row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = I000
            ' The key is sorted as a string, not as a number. For example, keys "10", "2" and "1"
            ' come out as "1", "10", "2". Rows with equal keys keep their table order, because
            ' OrderBy is stable.
            Dim lstU042_Temp_Order = lstU042_Temp.OrderBy(Of String)(Function(aName) aName.A001_Key_変数名_一覧名_規格順序_選択順)

            If lstU042_Temp_Order.Count > 0 Then
                For Each row In lstU042_Temp_Order
                    If Not row Is Nothing Then
                        lstU042.Add(row)
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region
#Region "U040"

    ''' <summary>
    ''' Delegates to GetList_U000_U040_L000_L001, passing -1 for L001. How -1 is handled is decided
    ''' entirely by that method, and its result is returned unchanged.
    ''' </summary>
    Public Function GetList_U000_U040_L000(ds_Sagyo As DataSet_Sagyo, ByRef lstU000_U040 As List(Of Row_U000_U040), L000 As Integer) As Boolean
        Try
            Return GetList_U000_U040_L000_L001(ds_Sagyo, lstU000_U040, L000, -1)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region
#Region "U000"

#End Region

#End Region
#End Region
End Class
