' Gives callers key-based lookups, inserts, deletes and a column-wise update over the typed tables
' of a DataSet_Sekkeisyo, all working on the in-memory DataSet. Each method filters one table with
' a LINQ query on key columns starting with L000_設計書No, returns False when the table is Nothing
' or, for lookups, when nothing matches, and hands rows back through ByRef parameters. The lookups
' do not filter on RowState, while AddNew and the Delete methods skip rows already marked Deleted.
' Option Strict Off is what lets the plain DataRow from NewRow be assigned to a typed row variable
' without a cast.
Option Strict Off
Option Explicit On

Partial Public Class DataManager_Sekkeisyo
    Inherits DataManager_Base

    ''' <summary>
    ''' Appends every T030 row whose L000_設計書No equals L000 to the caller's list. The list is not
    ''' cleared first and must already exist, so calling twice with the same list adds the rows
    ''' twice. Returns True only when at least one row matched.
    ''' </summary>
    Public Function GetList_T030_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef lstT030 As List(Of DataSet_Sekkeisyo.T030Row),
            ByVal L000 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T030 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T030
                Where row.L000_設計書No = L000
            ' The query is deferred: Count runs it once and the For Each below runs it again.
            If selected_rows.Count > 0 Then
                For Each row In selected_rows
                    If row IsNot Nothing Then lstT030.Add(row)
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            ' Every method here rethrows this way, so callers see only an ApplicationException
            ' with the original message; the original exception is not attached as InnerException.
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same append-to-caller's-list pattern as the T030 lookup, applied to T031.
    ''' </summary>
    Public Function GetList_T031_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef lstT031 As List(Of DataSet_Sekkeisyo.T031Row),
            ByVal L000 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T031 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T031
                Where row.L000_設計書No = L000
            If selected_rows.Count > 0 Then
                For Each row In selected_rows
                    If row IsNot Nothing Then lstT031.Add(row)
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds a T000 row by the three-part key L000/L001/L002. If several rows share that key, the
    ''' first in table order is returned; on False the caller's dr_T000 is left unchanged.
    ''' </summary>
    Public Function GetRow_T000_L000_L001_L002(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef dr_T000 As DataSet_Sekkeisyo.T000Row,
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T000 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T000
                Where row.L000_設計書No = L000 AndAlso
                    row.L001_設計書階層積算No = L001 AndAlso
                    row.L002_設計書階層カウントNo = L002
            If selected_rows.Count > 0 Then
                ' Count > 0 already holds, so FirstOrDefault cannot yield Nothing here.
                dr_T000 = selected_rows.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T040 lookup by the same three-part shape, but on the L001_積算No and L002_階層ID columns rather
    ''' than the T000 column names.
    ''' </summary>
    Public Function GetRow_T040_L000_L001_L002(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef dr_T040 As DataSet_Sekkeisyo.T040Row,
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T040 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T040
                Where row.L000_設計書No = L000 AndAlso
                    row.L001_積算No = L001 AndAlso
                    row.L002_階層ID = L002
            If selected_rows.Count > 0 Then
                dr_T040 = selected_rows.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T041 rows are narrowed by the I000 category and then told apart by the integer L004 row
    ''' column; compare the sibling overload that uses the string A001 key instead.
    ''' </summary>
    Public Function GetRow_T041_L000_L001_L002_I000_L004(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef dr_T041 As DataSet_Sekkeisyo.T041Row,
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer, ByVal I000 As Short, ByVal L004 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T041 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T041
                Where row.L000_設計書No = L000 AndAlso
                    row.L001_積算No = L001 AndAlso
                    row.L002_階層ID = L002 AndAlso
                    row.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = I000 AndAlso
                    row.L004_区分行 = L004
            If selected_rows.Count > 0 Then
                dr_T041 = selected_rows.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same key as the L004 overload except the last part is the string A001_Key1, matched with an
    ''' exact string comparison.
    ''' </summary>
    Public Function GetRow_T041_L000_L001_L002_I000_A001(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef dr_T041 As DataSet_Sekkeisyo.T041Row,
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer, ByVal I000 As Short, ByVal A001 As String) As Boolean
        Try
            If ds_Sekkeisyo.T041 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T041
                Where row.L000_設計書No = L000 AndAlso
                    row.L001_積算No = L001 AndAlso
                    row.L002_階層ID = L002 AndAlso
                    row.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = I000 AndAlso
                    row.A001_Key1 = A001
            If selected_rows.Count > 0 Then
                dr_T041 = selected_rows.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T042 lookup by design number, L001, L002, the I000 category and the string key column;
    ''' returns the first match in table order.
    ''' </summary>
    Public Function GetRow_T042_L000_L001_L002_I000_A001(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef dr_T042 As DataSet_Sekkeisyo.T042Row,
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer, ByVal I000 As Short, ByVal A001 As String) As Boolean
        Try
            If ds_Sekkeisyo.T042 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T042
                Where row.L000_設計書No = L000 AndAlso
                    row.L001_積算No = L001 AndAlso
                    row.L002_階層ID = L002 AndAlso
                    row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = I000 AndAlso
                    row.A001_Key_変数名_一覧名_規格順序_選択順 = A001
            If selected_rows.Count > 0 Then
                dr_T042 = selected_rows.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike the GetList methods, this replaces the caller's list reference with a new list
    ''' holding the matches, ignoring L002. When nothing matches, the caller's list is left
    ''' untouched and False is returned.
    ''' </summary>
    Public Function Getlst_T042_L000_L001_I000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef lstT042 As List(Of DataSet_Sekkeisyo.T042Row),
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal I000 As Short) As Boolean
        Try
            If ds_Sekkeisyo.T042 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T042
                Where row.L000_設計書No = L000 AndAlso
                    row.L001_積算No = L001 AndAlso
                    row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = I000
            If selected_rows.Count > 0 Then
                lstT042 = selected_rows.ToList
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends all T042 rows for the design number to the existing list, across every L001, L002
    ''' and category.
    ''' </summary>
    Public Function GetList_T042_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef lstT042 As List(Of DataSet_Sekkeisyo.T042Row),
            ByVal L000 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T042 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T042
                Where row.L000_設計書No = L000
            If selected_rows.Count > 0 Then
                For Each row In selected_rows
                    If row IsNot Nothing Then lstT042.Add(row)
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends matches sorted by the A001 string key, so ordering is textual: keys "10" and "2"
    ''' come out as "10" then "2".
    ''' </summary>
    Public Function GetList_T042_L000_L001_L002_I000_ORDERBY_A001(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByRef lstT042 As List(Of DataSet_Sekkeisyo.T042Row),
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer, ByVal I000 As Short) As Boolean
        Try
            If ds_Sekkeisyo.T042 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T042
                Where row.L000_設計書No = L000 AndAlso
                    row.L001_積算No = L001 AndAlso
                    row.L002_階層ID = L002 AndAlso
                    row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = I000
                Order By row.A001_Key_変数名_一覧名_規格順序_選択順
            If selected_rows.Count > 0 Then
                For Each row In selected_rows
                    If row IsNot Nothing Then lstT042.Add(row)
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a T031 row for L000/L001 unless a live row with that key already exists, in which case
    ''' it returns False and adds nothing. Rows marked Deleted are ignored, so a key removed by
    ''' Delete_T031_L000_L001 can be added again.
    ''' </summary>
    Public Function AddNew_T031_L000_L001(ByVal ds_設計書 As DataSet_Sekkeisyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_設計書.T031 Is Nothing Then Return False
            Dim selected_rows = From row In ds_設計書.T031 Where row.RowState <> System.Data.DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso row.L001_積算No = L001
            If selected_rows.Count > 0 Then Return False

            ' NewRow fills columns with the table's defaults; only the two key columns are set
            ' afterwards.
            Dim row_New As DataSet_Sekkeisyo.T031Row = ds_設計書.T031.NewRow
            row_New.L000_設計書No = L000
            row_New.L001_積算No = L001
            ' Rows.Add can throw if the table's constraints reject the row, which surfaces as the
            ' wrapped ApplicationException.
            ds_設計書.T031.Rows.Add(row_New)

            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes every live T000 row for L000 and L001_設計書階層積算No. Returns True even when nothing
    ''' matched; False comes only from a missing table.
    ''' </summary>
    Public Function Delete_T000_L000_L001(ByVal ds_設計書 As DataSet_Sekkeisyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_設計書.T000 Is Nothing Then Return False
            ' ToList fixes the set of rows before any Delete, because deleting an Added row
            ' removes it from Rows and would change the collection the query is reading.
            Dim lstRows = (From row In ds_設計書.T000 Where row.RowState <> System.Data.DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso row.L001_設計書階層積算No = L001).ToList
            If lstRows.Count > 0 Then
                For i = 0 To lstRows.Count - 1
                    ' Delete removes an Added row at once; Unchanged or Modified rows are only
                    ' marked Deleted until AcceptChanges.
                    If lstRows(i) IsNot Nothing Then lstRows(i).Delete()
                Next
            End If
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same delete pattern for T040, keyed on L000 and L001_積算No.
    ''' </summary>
    Public Function Delete_T040_L000_L001(ByVal ds_設計書 As DataSet_Sekkeisyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_設計書.T040 Is Nothing Then Return False
            Dim lstRows = (From row In ds_設計書.T040 Where row.RowState <> System.Data.DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso row.L001_積算No = L001).ToList
            If lstRows.Count > 0 Then
                For i = 0 To lstRows.Count - 1
                    If lstRows(i) IsNot Nothing Then lstRows(i).Delete()
                Next
            End If
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same delete pattern for T041; rows of every I000 category and L002 under that L001 are
    ''' removed.
    ''' </summary>
    Public Function Delete_T041_L000_L001(ByVal ds_設計書 As DataSet_Sekkeisyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_設計書.T041 Is Nothing Then Return False
            Dim lstRows = (From row In ds_設計書.T041 Where row.RowState <> System.Data.DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso row.L001_積算No = L001).ToList
            If lstRows.Count > 0 Then
                For i = 0 To lstRows.Count - 1
                    If lstRows(i) IsNot Nothing Then lstRows(i).Delete()
                Next
            End If
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same delete pattern for T042, covering all categories and keys under L000/L001.
    ''' </summary>
    Public Function Delete_T042_L000_L001(ByVal ds_設計書 As DataSet_Sekkeisyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_設計書.T042 Is Nothing Then Return False
            Dim lstRows = (From row In ds_設計書.T042 Where row.RowState <> System.Data.DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso row.L001_積算No = L001).ToList
            If lstRows.Count > 0 Then
                For i = 0 To lstRows.Count - 1
                    If lstRows(i) IsNot Nothing Then lstRows(i).Delete()
                Next
            End If
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same delete pattern for T043 on L000 and L001_積算No.
    ''' </summary>
    Public Function Delete_T043_L000_L001(ByVal ds_設計書 As DataSet_Sekkeisyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_設計書.T043 Is Nothing Then Return False
            Dim lstRows = (From row In ds_設計書.T043 Where row.RowState <> System.Data.DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso row.L001_積算No = L001).ToList
            If lstRows.Count > 0 Then
                For i = 0 To lstRows.Count - 1
                    If lstRows(i) IsNot Nothing Then lstRows(i).Delete()
                Next
            End If
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Removes live T031 rows for L000/L001, the counterpart of AddNew_T031_L000_L001; returns True
    ''' whether or not any row existed.
    ''' </summary>
    Public Function Delete_T031_L000_L001(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T031 Is Nothing Then Return False
            Dim selected_rows = (From row In ds_Sekkeisyo.T031
                Where row.RowState <> System.Data.DataRowState.Deleted AndAlso row.L000_設計書No = L000 AndAlso row.L001_積算No = L001).ToList
            If selected_rows.Count > 0 Then
                For i = 0 To selected_rows.Count - 1
                    If selected_rows(i) IsNot Nothing Then
                        selected_rows(i).Delete()
                    End If
                Next
            End If
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the values of the named columns from dr_T040 into the first T040 row matching
    ''' L000/L001/L002. Example: with ColumnNames {"X", "NoSuchColumn"} only X is copied if
    ''' NoSuchColumn is not in T040, and True is still returned. Returns False, copying nothing,
    ''' when no row matches.
    ''' </summary>
    Public Function Update_T040_L000_L001_L002(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo,
            ByVal ColumnNames() As String, ByVal dr_T040 As DataSet_Sekkeisyo.T040Row,
            ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T040 Is Nothing Then Return False
            Dim selected_rows = From row In ds_Sekkeisyo.T040
                Where row.L000_設計書No = L000 AndAlso row.L001_積算No = L001 AndAlso row.L002_階層ID = L002
            If selected_rows.Count > 0 Then
                For Each str_ColumnName As String In ColumnNames
                    ' Names are matched to T040's columns by exact string equality; Exit For stops
                    ' at the first match.
                    For Each col As System.Data.DataColumn In ds_Sekkeisyo.T040.Columns
                        If col.ColumnName = str_ColumnName Then
                            ' selected_rows(0) reruns the deferred query and takes its first
                            ' element, so every copied column lands in the same first matching
                            ' row.
                            selected_rows(0).Item(col.ColumnName) = dr_T040.Item(col.ColumnName)
                            Exit For
                        End If
                    Next
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function


    Private Function 名称規格取り出し()

    End Function

End Class
