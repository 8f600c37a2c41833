' Copies the level-30 T042 and T043 rows of the current 積算ID onto another 積算No when a further
' 複数設計書 is added, and strips T031, T040, T000, T042 and T043 back down when later ones are
' removed. Both insert methods first load the 設計書's rows through _dm_Sekkeisyo when the in-memory
' dataset holds none for the current 積算ID, then clone the matching rows into new rows that carry
' int追加対象L001. The delete method works through the tables in a fixed order, reads the 複数設計書 number
' from one digit of each row's 積算No or 階層 number, and marks rows at or past the cutoff as deleted,
' keeping the title and detail lists in step with T031. Failures are logged to the event log and
' the file log and reported as False.
Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Protection
Imports FenleTra.ViewModel
Imports FenleTra.WPF
Imports FenleTra.Model


Imports GrapeCity.WPF

Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
    Inherits ViewModel_T031_設計書_積算


#Region "行追加とフォーカス位置の変更　IF   変更あり "


    ''' <summary>
    ''' 複数設計書レコード追加042
    ''' </summary>
    ''' <param name="int追加対象L001"></param>
    ''' <param name="追加_複数設計書No"></param>
    ''' <param name="row複数設計書"></param>
    ''' <returns></returns>
    Protected Overrides Function insert_複数設計書レコード_042(ByVal int追加対象L001 As Integer, ByVal 追加_複数設計書No As Integer, row複数設計書 As DalvoNor.Model.Row_複数設計書) As Boolean
        ' Any exception from here on is logged as a warning and becomes a False result, so callers
        ' see failure only through the return value.
        Try
            ' The 設計書's T042 rows are loaded only when none for the current 積算ID are in memory
            ' yet; a failed load stops the insert before any row is added.
            If _dsSekkeisyo.T042.Where(Function(c) (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso (c.L001_積算No = 積算ID)).Count < 1 Then
                If _dm_Sekkeisyo.T042_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then Return False
            End If
            ' Only number 0 seeds the fixed rows: two at 階層ID 10 and two at 20, each pair holding
            ' a 金額 entry and a 単価 entry of kind 130 with an amount of 0.
            If 追加_複数設計書No = 0 Then
                Dim rowT042 = _dsSekkeisyo.T042.NewT042Row
                rowT042.B000_制御 = BooleanEnum.TrueValue
                rowT042.L000_設計書No = 設計書No
                rowT042.L001_積算No = EnumSekisan.OmoteSeisan
                rowT042.L002_階層ID = 10
                rowT042.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = EnumKBN.用途区分_130_ユニットプライス経費
                ' The key is the label and "130000" joined by a carriage return; the other three
                ' fixed rows follow the same pattern.
                rowT042.A001_Key_変数名_一覧名_規格順序_選択順 = "金額" & vbCr & "130000"
                rowT042.C010_金額 = 0
                rowT042.I010_0_数値型_1_文字型 = EnumIntNum.Num
                _dsSekkeisyo.T042.AddT042Row(rowT042)

                Dim rowT042_tanka = _dsSekkeisyo.T042.NewT042Row
                rowT042_tanka.B000_制御 = BooleanEnum.TrueValue
                rowT042_tanka.L000_設計書No = 設計書No
                rowT042_tanka.L001_積算No = EnumSekisan.OmoteSeisan
                rowT042_tanka.L002_階層ID = 10
                '	0	数値型
                '	1	文字型
                rowT042_tanka.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = EnumKBN.用途区分_130_ユニットプライス経費
                rowT042_tanka.A001_Key_変数名_一覧名_規格順序_選択順 = "単価" & vbCr & "130000"
                rowT042_tanka.C010_金額 = 0
                rowT042_tanka.I010_0_数値型_1_文字型 = EnumIntNum.Num
                _dsSekkeisyo.T042.AddT042Row(rowT042_tanka)

                Dim rowT042_2 = _dsSekkeisyo.T042.NewT042Row
                rowT042_2.B000_制御 = BooleanEnum.TrueValue
                rowT042_2.L000_設計書No = 設計書No
                rowT042_2.L001_積算No = EnumSekisan.OmoteSeisan
                rowT042_2.L002_階層ID = 20
                '	0	数値型
                '	1	文字型
                rowT042_2.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = EnumKBN.用途区分_130_ユニットプライス経費
                rowT042_2.A001_Key_変数名_一覧名_規格順序_選択順 = "金額" & vbCr & "130000"
                rowT042_2.C010_金額 = 0
                rowT042_2.I010_0_数値型_1_文字型 = EnumIntNum.Num
                _dsSekkeisyo.T042.AddT042Row(rowT042_2)

                Dim rowT042_2_tanka = _dsSekkeisyo.T042.NewT042Row
                rowT042_2_tanka.B000_制御 = BooleanEnum.TrueValue
                rowT042_2_tanka.L000_設計書No = 設計書No
                rowT042_2_tanka.L001_積算No = EnumSekisan.OmoteSeisan
                rowT042_2_tanka.L002_階層ID = 20
                '	0	数値型
                '	1	文字型
                rowT042_2_tanka.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = EnumKBN.用途区分_130_ユニットプライス経費
                rowT042_2_tanka.A001_Key_変数名_一覧名_規格順序_選択順 = "単価" & vbCr & "130000"
                rowT042_2_tanka.C010_金額 = 0
                rowT042_2_tanka.I010_0_数値型_1_文字型 = EnumIntNum.Num
                _dsSekkeisyo.T042.AddT042Row(rowT042_2_tanka)
            End If

            ' The sources are the level-30 rows of the current 積算ID; rows already marked deleted
            ' are skipped.
            Dim q = _dsSekkeisyo.T042.Where(Function(c) (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso (c.L001_積算No = 積算ID) AndAlso (c.L002_階層ID = 30))
            Dim lstT042 As New List(Of DataSet_Sekkeisyo.T042Row)
            ' New rows are collected in a list and added afterwards, because adding to T042 while
            ' the lazy Where still enumerates the same table would change the collection under the
            ' enumerator and throw.
            For Each row In q
                Dim rowT042 = _dsSekkeisyo.T042.NewT042Row
                ' Every column is copied by index, so the clone matches its source in all fields
                ' until 積算No is replaced below.
                For i As Integer = 0 To _dsSekkeisyo.T042.Columns.Count - 1

                    rowT042(i) = row(i)
                Next
                ' Only 積算No differs from the source, so each level-30 row under the current 積算ID
                ' gains a twin under int追加対象L001.
                rowT042.L001_積算No = int追加対象L001
                lstT042.Add(rowT042)
            Next

            For Each row In lstT042
                _dsSekkeisyo.T042.AddT042Row(row)
            Next

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' 複数設計書レコード追加043
    ''' </summary>
    ''' <param name="int追加対象L001"></param>
    ''' <param name="追加_複数設計書No"></param>
    ''' <param name="row複数設計書"></param>
    ''' <returns></returns>
    Protected Overrides Function insert_複数設計書レコード_043(ByVal int追加対象L001 As Integer, ByVal 追加_複数設計書No As Integer, row複数設計書 As DalvoNor.Model.Row_複数設計書) As Boolean
        ' This follows the same flow as the T042 version, but seeds no fixed rows: it loads the
        ' rows when needed and clones the level-30 rows.
        Try
            If _dsSekkeisyo.T043.Where(Function(c) (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso (c.L001_積算No = 積算ID)).Count < 1 Then
                If _dm_Sekkeisyo.T043_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then Return False
            End If

            Dim q = _dsSekkeisyo.T043.Where(Function(c) (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso (c.L001_積算No = 積算ID) AndAlso (c.L002_階層ID = 30))
            Dim lstT043 As New List(Of DataSet_Sekkeisyo.T043Row)
            For Each row In q
                ' The clones wait in lstT043 for the same reason as in the T042 version: T043 must
                ' not change while q is still enumerating it.
                Dim rowT043 = _dsSekkeisyo.T043.NewT043Row
                For i As Integer = 0 To _dsSekkeisyo.T043.Columns.Count - 1

                    rowT043(i) = row(i)
                Next
                rowT043.L001_積算No = int追加対象L001
                lstT043.Add(rowT043)
            Next

            For Each row In lstT043
                _dsSekkeisyo.T043.AddT043Row(row)
            Next

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function


#End Region

#Region "複数設計書レコード項目はこのメソッドで削除"

    ''' <summary>
    ''' 複数設計書レコード項目はこのメソッドで削除 
    ''' </summary>
    Public Overrides Function delete_複数設計書レコード(ByVal 複数設計書No_以降削除 As Integer) As Boolean
        '途中で追加したレコードは、末尾に移動するのはOK
        '削除は、末尾からでないと不可
        '末尾は削除し 元に戻る

        Try

            ' T031 rows with 積算No 130000–139999 are the title rows; each one's entry in
            ' lstT031_複数設計書_表題 is removed before the row itself is marked deleted.
            Dim query = From row In _dsSekkeisyo.T031
                        Where row.RowState <> DataRowState.Deleted _
                            AndAlso row.L000_設計書No = 設計書No _
                            AndAlso row.L001_積算No >= 130000 _
                            AndAlso (row.L001_積算No <= 139999)

            ' ToList takes a snapshot first, since Delete on a newly added row removes it from the
            ' table and would otherwise break the running enumeration.
            For Each row In query.ToList()
                '複数設計書No取得し 複数設計書No_以降削除なら削除
                Dim 複数設計書No = row.L001_積算No

                ' The fifth digit of 積算No is the 複数設計書 number: 130020 gives
                ' "130020".Substring(4,1) = "2", so that row goes when the cutoff is 0, 1 or 2.
                Dim int複数設計書No = CInt(複数設計書No.ToString.Substring(4, 1))

                If int複数設計書No >= 複数設計書No_以降削除 Then
                    'まず表題から削除
                    Dim row抽出 = lstT031_複数設計書_表題.Where(Function(c) c.T031_L001_積算ID = row.L001_積算No).FirstOrDefault
                    If row抽出 IsNot Nothing Then lstT031_複数設計書_表題.Remove(row抽出)

                    row.Delete()
                End If


            Next

            ' This pass covers every 100000–199999 row, which includes the title range; rows
            ' deleted in the first pass are filtered out by the RowState test, and here the entry
            ' in lstT031_複数設計書_明細 is dropped instead.
            Dim q_today = From row In _dsSekkeisyo.T031
                          Where (row.RowState <> DataRowState.Deleted) _
                                    AndAlso row.L000_設計書No = 設計書No _
                                    AndAlso (row.L001_積算No >= 100000) _
                                    AndAlso (row.L001_積算No <= 199999)

            For Each row In q_today.ToList()
                '複数設計書No取得し 複数設計書No_以降削除なら削除
                Dim 複数設計書No = row.L001_積算No
                Dim str1 = CInt(複数設計書No.ToString.Substring(4, 1))
                If str1 >= 複数設計書No_以降削除 Then
                    'まず明細から削除
                    Dim row抽出 = lstT031_複数設計書_明細.Where(Function(c) c.T031_L001_積算ID = row.L001_積算No).FirstOrDefault
                    If row抽出 IsNot Nothing Then lstT031_複数設計書_明細.Remove(row抽出)

                    row.Delete()
                End If
            Next

            ' As in the inserts, T040 is loaded only when no row above 階層ID 10 for the current
            ' 積算ID is in memory; a failed load returns False.
            If (From c In _dsSekkeisyo.T040
                Where (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID > 10
                ).Count() < 1 Then
                If _dm_Sekkeisyo.T040_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then Return False
            End If

            ' This filter spans every 積算No of the 設計書, not just the current 積算ID.
            Dim query1 = From row In _dsSekkeisyo.T040
                         Where (row.RowState <> DataRowState.Deleted) _
                            AndAlso row.L000_設計書No = 設計書No _
                            AndAlso row.L002_階層ID <= 9999
            For Each row In query1.ToList()
                Dim 階層ID = row.L002_階層ID

                ' For 階層IDs the number is the second digit and the test is strictly greater: 1200
                ' gives 2, so it is deleted at cutoff 0 or 1 but kept at 2. A one-digit ID has no
                ' second character, so Substring throws and the method ends in the catch block.
                If CInt(階層ID.ToString.Substring(1, 1)) > 複数設計書No_以降削除 Then
                    row.Delete()
                End If
            Next
            Dim query2 = From row In _dsSekkeisyo.T040
                         Where (row.RowState <> DataRowState.Deleted) _
                                AndAlso row.L000_設計書No = 設計書No _
                                AndAlso (row.L001_積算No >= 100000) _
                                AndAlso (row.L001_積算No <= 199999)

            ' T040 rows in the 100000–199999 range use the fifth digit of 積算No and the inclusive
            ' test, as in T031.
            For Each row In query2.ToList()

                '複数設計書No取得し 複数設計書No_以降削除なら削除
                Dim 複数設計書No = row.L001_積算No
                Dim str1 = CInt(複数設計書No.ToString.Substring(4, 1))
                If str1 >= 複数設計書No_以降削除 Then
                    row.Delete()
                End If
            Next

            ' T000 is loaded on the same terms, keyed on 設計書階層積算No and 設計書階層カウントNo.
            If (From c In _dsSekkeisyo.T000
                Where (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso c.L001_設計書階層積算No = 積算ID AndAlso c.L002_設計書階層カウントNo > 10
               ).Count() < 1 Then
                If _dm_Sekkeisyo.T000_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then Return False
            End If

            Dim query10 = From row In _dsSekkeisyo.T000
                          Where (row.RowState <> DataRowState.Deleted) _
                             AndAlso row.L000_設計書No = 設計書No _
                             AndAlso row.L002_設計書階層カウントNo <= 9999

            For Each row In query10.ToList()

                '複数設計書No取得し 複数設計書No_以降削除なら削除
                Dim 複数設計書No = row.L002_設計書階層カウントNo
                ' The second digit of 設計書階層カウントNo is compared strictly, as for the T040 階層IDs.
                Dim str1 = CInt(複数設計書No.ToString.Substring(1, 1))

                ' With a cutoff of 0, every row in this pass has its 子設計書ID reset to 0 before the
                ' delete test, including rows that are kept.
                If 複数設計書No_以降削除 = 0 Then
                    row.L007_子設計書ID = 0
                End If


                If str1 > 複数設計書No_以降削除 Then
                    row.Delete()
                End If

            Next

            Dim query20 = From row In _dsSekkeisyo.T000
                          Where (row.RowState <> DataRowState.Deleted) _
                             AndAlso row.L000_設計書No = 設計書No _
                             AndAlso (row.L001_設計書階層積算No >= 100000) _
                             AndAlso (row.L001_設計書階層積算No <= 199999)

            For Each row In query20.ToList()
                '複数設計書No取得し 複数設計書No_以降削除なら削除
                Dim 複数設計書No = row.L001_設計書階層積算No
                ' Fifth digit and inclusive test again, e.g. 設計書階層積算No 140030 gives 3 and is
                ' deleted at any cutoff up to 3.
                Dim str1 = CInt(複数設計書No.ToString.Substring(4, 1))
                If str1 >= 複数設計書No_以降削除 Then
                    row.Delete()
                End If
            Next


            If _dsSekkeisyo.T042.Where(Function(c) (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso (c.L001_積算No = 積算ID)).Count < 1 Then
                If _dm_Sekkeisyo.T042_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then Return False
            End If

            ' A cutoff of 0 also removes the rows with 積算No 0 at 階層ID 10 and 20, the two levels at
            ' which insert_複数設計書レコード_042 seeds its fixed rows.
            If 複数設計書No_以降削除 = 0 Then
                Dim q_add_t10 As IEnumerable(Of DataSet_Sekkeisyo.T042Row) =
                                (From row In _dsSekkeisyo.T042
                                 Where (row.RowState <> DataRowState.Deleted) _
                                 AndAlso (row.L000_設計書No = 設計書No) _
                                 AndAlso (row.L001_積算No = 0) _
                                 AndAlso (row.L002_階層ID = 10 Or row.L002_階層ID = 20)
                                 )


                For Each row In q_add_t10.ToList()
                    row.Delete()
                Next
            End If

            '複数レコードを削除

            Dim q_add_temp As IEnumerable(Of DataSet_Sekkeisyo.T042Row) =
                            From row In _dsSekkeisyo.T042
                            Where (row.RowState <> DataRowState.Deleted) _
                                 AndAlso (row.L000_設計書No = 設計書No) _
                                 AndAlso (row.L001_積算No >= 100000) _
                                 AndAlso (row.L001_積算No <= 199999)


            For Each row In q_add_temp.ToList()
                '複数設計書No取得し 複数設計書No_以降削除なら削除
                Dim 複数設計書No = row.L001_積算No
                ' Same fifth-digit, inclusive rule as the other 積算No passes.
                If CInt(複数設計書No.ToString.Substring(4, 1)) >= 複数設計書No_以降削除 Then
                    row.Delete()
                End If
            Next

            ' T043 is loaded and trimmed in the same way as T042, without the level-10/20 step.
            If (From c In _dsSekkeisyo.T043
                Where (c.RowState <> DataRowState.Deleted) AndAlso (c.L000_設計書No = 設計書No) AndAlso c.L001_積算No = 積算ID
               ).Count() < 1 Then
                If _dm_Sekkeisyo.T043_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then Return False
            End If
            Dim query4 = From row In _dsSekkeisyo.T043
                         Where (row.RowState <> DataRowState.Deleted) _
                                AndAlso row.L000_設計書No = 設計書No _
                                AndAlso (row.L001_積算No >= 100000) _
                                AndAlso (row.L001_積算No <= 199999)

            For Each row In query4.ToList()

                '複数設計書No取得し 複数設計書No_以降削除なら削除
                Dim 複数設計書No = row.L001_積算No
                Dim str1 = CInt(複数設計書No.ToString.Substring(4, 1))
                If str1 >= 複数設計書No_以降削除 Then
                    row.Delete()
                End If
            Next

            ' This method only marks rows in _dsSekkeisyo as deleted and issues no save of its
            ' own.
            Return True
        Catch ex As Exception
            ' Unlike the inserts, this catch has no Return, so the function ends with Boolean's
            ' default value, False.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function

#End Region


End Class
