' Grows and shrinks the multi-design-document copies of an estimate inside the shared `_dsSagyo`
' dataset. `insert_複数設計書レコード_042` and `insert_複数設計書レコード_043` first make sure U042/U043 hold rows
' for the current 設計書No and 積算ID. They then clone every level-30 row of the current 積算ID under a
' new 積算No. `delete_複数設計書レコード` walks U031, U040, U000, U042 and U043 and deletes each row whose
' encoded document digit reaches the given threshold. It also drops the matching heading and
' detail entries from the two `lstT031_複数設計書` lists. Each method logs any exception as a warning
' to the event log and file log and returns False; rows already added or deleted before the
' failure stay as they are.
Imports GrapeCity.Windows.SpreadGrid
Imports DalvoNor.Model
Imports FenleTra
Imports FenleTra.Protection
Imports FenleTra.WPF
Imports FenleTra.Model
Imports System.Windows.Media.Animation

Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' Returns True once the level-30 U042 rows of the current 積算ID have been cloned under
    ''' `int追加対象L001`, and False if the fill or any step throws. When `追加_複数設計書No` is 0 it also adds
    ''' four fixed rows first.
    ''' </summary>
    Protected Overrides Function insert_複数設計書レコード_042(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Try
            ' Only when no live row for this 設計書No/積算ID is in the table is U042 filled for the
            ' whole 設計書No; a failed fill aborts with False before anything is added.
            If _dsSagyo.U042.Where(Function(c As DataSet_Sagyo.U042Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                                        c.L001_積算No = 積算ID
                                                    ).Count < 1 _
                                                    Then
                If Not _dm_Sagyo.U042_FillBy_L000(_dsSagyo, 設計書No, False) Then Return False
            End If

            ' The four fixed rows share 積算No 0 and 区分 1020 and start at amount 0. They are one
            ' "金額" and one "単価" key at 階層ID 10, and the same pair at 階層ID 20. `delete_複数設計書レコード`
            ' with threshold 0 removes exactly this L001 = 0 / 階層ID 10 or 20 set.
            If 追加_複数設計書No = 0 Then
                If True Then
                    Dim row = _dsSagyo.U042.NewU042Row
                    row.B000_制御 = 0
                    row.L000_設計書No = 設計書No
                    row.L001_積算No = 0
                    row.L002_階層ID = 10
                    row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = 1020
                    row.A001_Key_変数名_一覧名_規格順序_選択順 = "金額" & vbCr & "130000"
                    row.C010_金額 = 0
                    row.I010_0_数値型_1_文字型 = 0
                    _dsSagyo.U042.AddU042Row(row)
                End If
                If True Then
                    Dim row = _dsSagyo.U042.NewU042Row
                    row.B000_制御 = 0
                    row.L000_設計書No = 設計書No
                    row.L001_積算No = 0
                    row.L002_階層ID = 10
                    row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = 1020
                    row.A001_Key_変数名_一覧名_規格順序_選択順 = "単価" & vbCr & "130000"
                    row.C010_金額 = 0
                    row.I010_0_数値型_1_文字型 = 0
                    _dsSagyo.U042.AddU042Row(row)
                End If
                If True Then
                    Dim row = _dsSagyo.U042.NewU042Row
                    row.B000_制御 = 0
                    row.L000_設計書No = 設計書No
                    row.L001_積算No = 0
                    row.L002_階層ID = 20
                    row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = 1020
                    row.A001_Key_変数名_一覧名_規格順序_選択順 = "金額" & vbCr & "130000"
                    row.C010_金額 = 0
                    row.I010_0_数値型_1_文字型 = 0
                    _dsSagyo.U042.AddU042Row(row)
                End If
                If True Then
                    Dim row = _dsSagyo.U042.NewU042Row
                    row.B000_制御 = 0
                    row.L000_設計書No = 設計書No
                    row.L001_積算No = 0
                    row.L002_階層ID = 20
                    row.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = 1020
                    row.A001_Key_変数名_一覧名_規格順序_選択順 = "単価" & vbCr & "130000"
                    row.C010_金額 = 0
                    row.I010_0_数値型_1_文字型 = 0
                    _dsSagyo.U042.AddU042Row(row)
                End If
            End If

            ' The RowState test comes first so AndAlso skips reading columns of a Deleted row,
            ' which ADO.NET would reject with an exception.
            Dim rs = _dsSagyo.U042.Where(Function(c As DataSet_Sagyo.U042Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                                          c.L001_積算No = 積算ID AndAlso
                                                          c.L002_階層ID = 30)

            ' Copies are collected first and added afterwards, so the table is not changed while
            ' the lazy Where query is still enumerating it.
            Dim lst = New List(Of DataSet_Sagyo.U042Row)
            For Each ro In rs
                Dim row = _dsSagyo.U042.NewU042Row
                ' Copies every column by index, so the clone carries all values of the source row;
                ' only 積算No is then replaced.
                For i1 As Integer = 0 To CType(_dsSagyo.U042, DataTable).Columns.Count - 1
                    row(i1) = ro(i1)
                Next
                row.L001_積算No = int追加対象L001
                lst.Add(row)
            Next
            For Each ro In lst
                _dsSagyo.U042.AddU042Row(ro)
            Next

        Catch ex As Exception
            ' A failure is logged as a warning with event id 1 to both logs. Rows already added to
            ' U042 are not removed.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Returns True once the level-30 U043 rows of the current 積算ID have been cloned under
    ''' `int追加対象L001`, and False on a failed fill or exception. Unlike the U042 variant, it adds no
    ''' fixed rows.
    ''' </summary>
    Protected Overrides Function insert_複数設計書レコード_043(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Try
            ' This is the same guard as in the U042 method: U043 is filled for the whole 設計書No
            ' only if none of this 積算ID's live rows are present yet.
            If _dsSagyo.U043.Where(Function(c As DataSet_Sagyo.U043Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                                           c.L001_積算No = 積算ID).Count < 1 _
                                                   Then If Not _dm_Sagyo.U043_FillBy_L000(_dsSagyo, 設計書No, False) Then Return False

            Dim rs = _dsSagyo.U043.Where(Function(c As DataSet_Sagyo.U043Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                        c.L001_積算No = 積算ID AndAlso
                                        c.L002_階層ID = 30)

            ' Collecting before adding keeps the table unchanged while `rs` is being enumerated.
            Dim lst = New List(Of DataSet_Sagyo.U043Row)
            For Each ro In rs
                Dim row = _dsSagyo.U043.NewU043Row
                For i1 As Integer = 0 To CType(_dsSagyo.U043, DataTable).Columns.Count - 1
                    row(i1) = ro(i1)
                Next
                row.L001_積算No = int追加対象L001
                lst.Add(row)
            Next
            For Each ro In lst
                _dsSagyo.U043.AddU043Row(ro)
            Next

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Deletes, across U031, U040, U000, U042 and U043, every copy belonging to a multi-document
    ''' number at or after `複数設計書No_以降削除`. Returns False if a fill fails or anything throws. The
    ''' document number is read from a fixed digit of the key.
    ''' </summary>
    Public Overrides Function delete_複数設計書レコード(複数設計書No_以降削除 As Integer) As Boolean

        Try
            ' The range 130000–139999 keeps every 積算No six digits long, so Substring(4, 1) is
            ' always the tens digit. For example, 130020 gives "2", which is deleted when the
            ' threshold is 2 or less. ToList() freezes the match set so Delete() does not disturb
            ' the enumeration.
            For Each ro As DataSet_Sagyo.U031Row In _dsSagyo.U031.Where(Function(c As DataSet_Sagyo.U031Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                   c.L000_設計書No = 設計書No AndAlso
                                                                   c.L001_積算No >= 130000 AndAlso c.L001_積算No <= 139999).ToList()
                Dim no = ro.L001_積算No
                If CInt(no.ToString.Substring(4, 1)) >= 複数設計書No_以降削除 Then
                    ' Before the row is deleted, the heading list entry with the same 積算ID is
                    ' removed, so the list and the table stay in step; a missing entry is skipped.
                    Dim r_rem = lstT031_複数設計書_表題.Where(Function(c) c.T031_L001_積算ID = ro.L001_積算No).FirstOrDefault
                    If r_rem IsNot Nothing Then
                        lstT031_複数設計書_表題.Remove(r_rem)
                    End If
                    ro.Delete()
                End If
            Next

            ' This wider 100000–199999 pass removes detail rows and their `lstT031_複数設計書_明細`
            ' entries. Rows already deleted in the heading pass fail the RowState test, so they
            ' are not touched twice.
            For Each ro As DataSet_Sagyo.U031Row In _dsSagyo.U031.Where(Function(c As DataSet_Sagyo.U031Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                   c.L000_設計書No = 設計書No AndAlso
                                                                   c.L001_積算No >= 100000 AndAlso c.L001_積算No <= 199999).ToList()
                Dim no = ro.L001_積算No
                If CInt(no.ToString.Substring(4, 1)) >= 複数設計書No_以降削除 Then
                    Dim r_rem = lstT031_複数設計書_明細.Where(Function(c) c.T031_L001_積算ID = ro.L001_積算No).FirstOrDefault
                    If r_rem IsNot Nothing Then
                        lstT031_複数設計書_明細.Remove(r_rem)
                    End If
                    ro.Delete()
                End If
            Next

            ' U040 is filled for the whole 設計書No only when no live row of the current 積算ID above
            ' level 10 exists.
            If (_dsSagyo.U040.Where(Function(c As DataSet_Sagyo.U040Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                                             c.L001_積算No = 積算ID AndAlso
                                                             c.L002_階層ID > 10).Count < 1 _
                                                    ) Then
                If Not _dm_Sagyo.U040_FillBy_L000(_dsSagyo, 設計書No, False) Then Return False
            End If

            ' For 階層ID below 10000, the second character of the number is the document digit, and
            ' the test is strictly greater. For example, 1200 gives "2", so it is deleted at
            ' threshold 1 and kept at threshold 2.
            For Each ro As DataSet_Sagyo.U040Row In _dsSagyo.U040.Where(Function(c As DataSet_Sagyo.U040Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                 c.L000_設計書No = 設計書No AndAlso
                                                                 c.L002_階層ID < 10000).ToList()
                Dim no = ro.L002_階層ID
                If CInt(no.ToString.Substring(1, 1)) > 複数設計書No_以降削除 Then
                    ro.Delete()
                End If
            Next
            ' Keys in 100000–199999 use the tens digit with ≥, matching the U031 passes. With
            ' threshold 2, 100020 is deleted and 100010 is kept.
            For Each ro As DataSet_Sagyo.U040Row In _dsSagyo.U040.Where(Function(c As DataSet_Sagyo.U040Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                   c.L000_設計書No = 設計書No AndAlso
                                                                   c.L001_積算No >= 100000 AndAlso c.L001_積算No <= 199999).ToList()
                Dim no = ro.L001_積算No
                If CInt(no.ToString.Substring(4, 1)) >= 複数設計書No_以降削除 Then
                    ro.Delete()
                End If
            Next

            ' U000 is filled under the same rule as U040, using its own 積算No and count columns.
            If (_dsSagyo.U000.Where(Function(c As DataSet_Sagyo.U000Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                                             c.L001_設計書階層積算No = 積算ID AndAlso
                                                             c.L002_設計書階層カウントNo > 10).Count < 1 _
                                                    ) Then
                If Not _dm_Sagyo.U000_FillBy_L000(_dsSagyo, 設計書No, False) Then Return False
            End If

            ' This uses the same second-digit, strictly-greater rule as U040's 階層ID pass, applied
            ' to 設計書階層カウントNo.
            For Each ro As DataSet_Sagyo.U000Row In _dsSagyo.U000.Where(Function(c As DataSet_Sagyo.U000Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                   c.L000_設計書No = 設計書No AndAlso
                                                                   c.L002_設計書階層カウントNo < 10000).ToList()
                Dim no = ro.L002_設計書階層カウントNo
                Dim no2 = CInt(no.ToString.Substring(1, 1))
                ' With threshold 0, every matched row has 子設計書ID cleared to 0 before the delete
                ' test, including rows that are deleted right after.
                If 複数設計書No_以降削除 = 0 Then
                    ro.L007_子設計書ID = 0
                End If
                If no2 > 複数設計書No_以降削除 Then
                    ro.Delete()
                End If
            Next
            ' This is the six-digit 積算No pass for U000, again using the tens digit with ≥.
            For Each ro As DataSet_Sagyo.U000Row In _dsSagyo.U000.Where(Function(c As DataSet_Sagyo.U000Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                   c.L000_設計書No = 設計書No AndAlso
                                                                   c.L001_設計書階層積算No >= 100000 AndAlso c.L001_設計書階層積算No <= 199999).ToList()
                Dim no = ro.L001_設計書階層積算No
                If CInt(no.ToString.Substring(4, 1)) >= 複数設計書No_以降削除 Then
                    ro.Delete()
                End If
            Next

            ' U042 is filled for the whole 設計書No only if no live row of the current 積算ID is
            ' present.
            If (_dsSagyo.U042.Where(Function(c As DataSet_Sagyo.U042Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                                         c.L001_積算No = 積算ID).Count < 1 _
                                                    ) Then
                If Not _dm_Sagyo.U042_FillBy_L000(_dsSagyo, 設計書No, False) Then Return False
            End If

            ' Threshold 0 also removes the 積算No 0 rows at levels 10 and 20 that
            ' `insert_複数設計書レコード_042` adds when its document number is 0.
            If 複数設計書No_以降削除 = 0 Then
                For Each ro As DataSet_Sagyo.U042Row In _dsSagyo.U042.Where(Function(c As DataSet_Sagyo.U042Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                c.L000_設計書No = 設計書No AndAlso
                                                                c.L001_積算No = 0 AndAlso
                                                                (c.L002_階層ID = 10 Or c.L002_階層ID = 20)).ToList()
                    ro.Delete()
                Next
            End If

            ' This is the six-digit 積算No pass for U042, removing the clones made by
            ' `insert_複数設計書レコード_042` whose tens digit is at or above the threshold.
            For Each ro As DataSet_Sagyo.U042Row In _dsSagyo.U042.Where(Function(c As DataSet_Sagyo.U042Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                  c.L000_設計書No = 設計書No AndAlso
                                                                  c.L001_積算No >= 100000 AndAlso c.L001_積算No <= 199999).ToList()
                Dim no = ro.L001_積算No
                If CInt(no.ToString.Substring(4, 1)) >= 複数設計書No_以降削除 Then
                    ro.Delete()
                End If
            Next

            ' U043 is filled under the same rule as U042 before its clones are removed.
            If (_dsSagyo.U043.Where(Function(c As DataSet_Sagyo.U043Row) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                                         c.L001_積算No = 積算ID).Count < 1 _
                                                    ) Then
                If Not _dm_Sagyo.U043_FillBy_L000(_dsSagyo, 設計書No, False) Then Return False
            End If

            ' This is the six-digit 積算No pass for U043, using the same tens-digit ≥ rule.
            For Each ro As DataSet_Sagyo.U043Row In _dsSagyo.U043.Where(Function(c As DataSet_Sagyo.U043Row) c.RowState <> DataRowState.Deleted AndAlso
                                                                   c.L000_設計書No = 設計書No AndAlso
                                                                   c.L001_積算No >= 100000 AndAlso c.L001_積算No <= 199999).ToList()
                Dim no = ro.L001_積算No
                If CInt(no.ToString.Substring(4, 1)) >= 複数設計書No_以降削除 Then
                    ro.Delete()
                End If
            Next

        Catch ex As Exception
            ' Deletions made before the exception are kept in the dataset; only the False return
            ' signals the failure.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

        Return True
    End Function

    ' ViewModel 側で定義したいメンバー -------------------------------------------------------------------

End Class
