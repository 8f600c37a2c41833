' Adds the rows for one more child design document merged into the current design document, all in
' the Sagyo dataset held in _dsSagyo. insert_複数設計書レコード builds two U031 rows from the document's
' U030 header and its 積算No 0 row, and turns each into a Row_T031_設計書_積算 for the detail and title
' lists. It then calls the U040, U000, U042 and U043 steps in that order and stops at the first
' that returns False. The U040 and U000 steps load the document's rows when needed, clone the
' level 10 and 20 rows for each added document, and copy the level 30 and later rows under the new
' 積算No. All numbering comes from 追加_複数設計書No, and errors caught here are logged and returned as
' False.
Option Explicit On

Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' If the U030 header or the 積算No 0 row is missing, the two U031 rows are skipped without
    ''' error, but the four follow-up steps still run and decide the result.
    ''' </summary>
    Public Overrides Function insert_複数設計書レコード(追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Try

            '----------------------
            '')積算-体裁レコードの追加
            Dim r0 As DataSet_Sagyo.U030Row = _
                (From c In _dsSagyo.U030 _
                Where c.L000_設計書No = 設計書No).FirstOrDefault

            ' r1 is the 積算No 0 row of this document. The types of its values decide which columns
            ' of both new rows are zeroed below.
            Dim r1 As DataSet_Sagyo.U031Row = _
                (From c In _dsSagyo.U031 _
                Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 0).FirstOrDefault

            ' Each added document gets its own block of ten numbers. Example: 追加_複数設計書No 2 gives
            ' int振分積算No 20 and int追加対象L001 100020, which becomes the new 積算No here and in the U040
            ' and U000 copies.
            Dim int振分積算No As Integer = 追加_複数設計書No * 10
            Dim int追加対象L001 As Integer = 100000 + int振分積算No

            If r0 IsNot Nothing And r1 IsNot Nothing Then

                '積算数種のレコードは""とする
                Dim r As DataSet_Sagyo.U031Row
                r = _dsSagyo.U031.NewU031Row

                ' A column is zeroed only when r1 holds a numeric value there. A null in r1 has
                ' the type DBNull, so that column is left unset in the new row.
                For i = 0 To _dsSagyo.U031.Columns.Count - 1
                    If r1(i).GetType.Name.StartsWith("Int") Or _
                        r1(i).GetType.Name.StartsWith("Byte") Or _
                        r1(i).GetType.Name.StartsWith("Decimal") Or _
                        r1(i).GetType.Name.StartsWith("Single") Then
                        r(i) = 0 '数値の場合
                    ElseIf r1(i).GetType.Name.StartsWith("Date") Then

                    End If
                Next
                r.L000_設計書No = 設計書No
                r.L001_積算No = int追加対象L001

                r.A044_A_予備11 = "K" & row複数設計書.経費区分_階層標準ユーザー & " " & row複数設計書.経費区分_階層ID

                r.A001_経費区分ID = row複数設計書.経費区分_ID
                r.A006_経費区分区分 = row複数設計書.経費区分_区分
                r.A007_経費区分標準ユーザー = row複数設計書.経費区分_標準ユーザー
                r.A008_経費区分Type = row複数設計書.経費区分_タイプ

                r.D000_対象年月日 = row複数設計書.経費区分マスター_対象年月日
                r.D001_経費区分対象年月日 = row複数設計書.経費区分マスター_対象年月日
                r.D010_経費区分更新日 = row複数設計書.経費区分マスター_更新日
                r.I050_経費区分更新番号 = CType(row複数設計書.経費区分マスター_更新番号, Int16)

                ' This links the expense row to the title row added below, whose 積算No is
                ' int追加対象L001 + 30000 (130020 for document 2). The U000 step writes the same
                ' number into L007_子設計書ID.
                r.L006_経費合算設計書No = int追加対象L001 + 30000
                r.L007_経費合算積算No = int追加対象L001

                ' The name is split on CRLF, CR or LF. The first part becomes the 名称 title,
                ' the second the 規格 title, and any further parts are ignored.
                Dim s() As String = row複数設計書.経費区分名.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
                ' Split always returns at least one element, so the first title is set even for a
                ' name with no line break.
                If s.Length >= 1 Then
                    r.A011_経費区分名称_子設計書基本情報_事業名称タイトル = s(0)
                End If
                If s.Length >= 2 Then
                    r.A012_経費区分規格_子設計書基本情報_工事名称タイトル = s(1)
                End If

                r.A042_A_予備9 = "W" & row複数設計書.計算設定_標準ユーザー & " " & row複数設計書.計算設定_ID

                _dsSagyo.U031.AddU031Row(r)

                'lst分類項目_経費項目
                Dim r項目 As Row_T031_設計書_積算
                r項目 = New Row_T031_設計書_積算
                ' The list item is built from the row after it has been added to U031, and it
                ' replaces the instance created on the line above.
                r項目 = SetInstance_from_DataSet_Sub(r)

                lstT031_複数設計書_明細.Add(r項目)

                '第1階層 体裁の表題レコード
                Dim r_Ov As DataSet_Sagyo.U031Row

                r_Ov = _dsSagyo.U031.NewU031Row

                ' Here Byte, Decimal and Single must match the type name exactly, while Int is
                ' still matched as a prefix, unlike the first loop.
                For i = 0 To _dsSagyo.U031.Columns.Count - 1
                    If r1(i).GetType.Name.StartsWith("Int") Or _
                        r1(i).GetType.Name = "Byte" Or _
                        r1(i).GetType.Name = "Decimal" Or _
                        r1(i).GetType.Name = "Single" Then
                        r_Ov(i) = 0 '数値の場合
                    End If
                Next

                r_Ov.L000_設計書No = 設計書No
                ' This equals r.L006_経費合算設計書No above, which ties the title row to its expense row.
                r_Ov.L001_積算No = int追加対象L001 + 30000

                r_Ov.D010_経費区分更新日 = Now.Date

                r_Ov.D011_D_予備1 = Now.Date
                r_Ov.D012_D_予備2 = Now.Date
                r_Ov.D013_D_予備3 = Now.Date
                r_Ov.D014_D_予備4 = Now.Date

                ' The hierarchy count is one more than the added number, for example 3 for
                ' document 2.
                r_Ov.L010_明細_直工_内訳表_含右大_N階層_階層数 = 追加_複数設計書No + 1

                r_Ov.A010_経費近接項目_子設計書基本情報_子設計書番号 = CType(row複数設計書.工事費番号, String)

                ' Each title field is copied from the U030 header only when it is set there;
                ' otherwise it keeps the value the new row was created with.
                If r0.IsA015_事業名_タイトルNull = False Then r_Ov.A011_経費区分名称_子設計書基本情報_事業名称タイトル = r0.A015_事業名_タイトル
                If r0.IsA016_工事名_タイトルNull = False Then r_Ov.A012_経費区分規格_子設計書基本情報_工事名称タイトル = r0.A016_工事名_タイトル
                If r0.IsA017_工事場所_タイトルNull = False Then r_Ov.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル = r0.A017_工事場所_タイトル
                If r0.IsA025_発注者名Null = False Then r_Ov.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 = r0.A025_発注者名

                r_Ov.A017_予備_子設計書基本情報_工事名称1 = row複数設計書.工事費名
                If r0.IsA023_工事場所1Null = False Then r_Ov.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = r0.A023_工事場所1
                If r0.IsM011_備考Null = False Then r_Ov.M011_基礎単価_亜熱帯補正 = r0.M011_備考

                r_Ov.A030_機械運転_明細数量端数処理1_損料 = row複数設計書.グループ名 '第2階層　積算名以下の項目タイトル

                _dsSagyo.U031.AddU031Row(r_Ov)

                'lst分類項目_第1項目
                Dim r_第1項目 As Row_T031_設計書_積算
                r_第1項目 = New Row_T031_設計書_積算
                r_第1項目 = SetInstance_from_DataSet_Sub(r_Ov)

                lstT031_複数設計書_表題.Add(r_第1項目)


            End If

            '----------------------
            'U040レコードの追加
            If insert_複数設計書レコード_040(int追加対象L001,
                                         追加_複数設計書No,
                                         row複数設計書) = False Then
                ' Rows already added to _dsSagyo by earlier steps stay in the dataset when a later
                ' step returns False.
                Return False
            End If

            '----------------------
            'U000レコードの追加
            If insert_複数設計書レコード_000(int追加対象L001,
                                         追加_複数設計書No,
                                         row複数設計書) = False Then
                Return False
            End If

            '----------------------
            'U042レコードの追加
            If insert_複数設計書レコード_042(int追加対象L001,
                                         追加_複数設計書No,
                                         row複数設計書) = False Then
                Return False
            End If

            '----------------------
            'U043レコードの追加
            If insert_複数設計書レコード_043(int追加対象L001,
                                         追加_複数設計書No,
                                         row複数設計書) = False Then
                Return False
            End If

        Catch ex As Exception
            ' Only the exception message is written, as a warning, to both the event log and the
            ' file log.
            myEventlog.WriteEntry(ex.Message, Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' This clones the U040 rows of the current 積算ID for the added document. For document 0 the
    ''' existing level 10 row is edited in place and no level 10 or 20 rows are added. Later
    ''' documents get copies at level 10 + n and 20 + n.
    ''' </summary>
    Protected Overrides Function insert_複数設計書レコード_040(int追加対象L001 As Integer, _
                                                               追加_複数設計書No As Integer, _
                                                               row複数設計書 As Row_複数設計書) As Boolean
        Try

            '40レコードの追加
            If _dsSagyo.U040.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                           c.L001_積算No = 積算ID AndAlso
                                           c.L002_階層ID > 10).Count < 1 Then

                ' A failed fill ends the step with False before any rows are cloned.
                If _dm_Sagyo.U040_FillBy_L000(_dsSagyo, CType(設計書No, Integer), False) = False Then Return False

            End If

            Dim target階層_10 As DataSet_Sagyo.U040Row = _
                (From c In _dsSagyo.U040 _
                Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                      c.L001_積算No = 積算ID AndAlso
                      c.L002_階層ID = 10 _
                ).FirstOrDefault

            Dim sd As New FenleTra.Common.ObraNex.DalviLin

            If target階層_10 IsNot Nothing Then
                If 追加_複数設計書No = 0 Then
                    ' The current M900 value is passed to PrmSet together with a 名称_編集= entry for
                    ' the work cost name, and the result replaces it.
                    target階層_10.M900_M_予備2 = sd.PrmSet(target階層_10.M900_M_予備2, "名称_編集=" & row複数設計書.工事費名)
                Else
                    Dim r_階層10 As DataSet_Sagyo.U040Row
                    r_階層10 = _dsSagyo.U040.NewU040Row

                    ' Copying every column by index keeps the source's 設計書No and 積算ID in the
                    ' clone, so only the level and the M900 value differ.
                    For i = 0 To _dsSagyo.U040.Columns.Count - 1
                        r_階層10(i) = target階層_10(i)
                    Next

                    ' Example: document 2 gets level 12, and for level 20 below it gets 22.
                    r_階層10.L002_階層ID = 10 + 追加_複数設計書No
                    r_階層10.M900_M_予備2 = sd.PrmSet(target階層_10.M900_M_予備2, "名称_編集=" & row複数設計書.工事費名)
                    _dsSagyo.U040.AddU040Row(r_階層10)
                End If
            End If


            Dim target階層_20 As DataSet_Sagyo.U040Row = _
                (From c In _dsSagyo.U040 _
                Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                      c.L001_積算No = 積算ID AndAlso
                      c.L002_階層ID = 20 _
                ).FirstOrDefault

            If target階層_20 IsNot Nothing Then
                If 追加_複数設計書No <> 0 Then
                    Dim r_階層20 As DataSet_Sagyo.U040Row
                    r_階層20 = _dsSagyo.U040.NewU040Row

                    For i = 0 To _dsSagyo.U040.Columns.Count - 1
                        r_階層20(i) = target階層_20(i)
                    Next

                    r_階層20.L002_階層ID = 20 + 追加_複数設計書No
                    '名称_編集以外の項目　必要な　リンク項目なし

                    _dsSagyo.U040.AddU040Row(r_階層20)
                End If
            End If

            ' The query is deferred and runs again each time it is enumerated. It selects the rows
            ' with the current 積算ID, not the new int追加対象L001.
            Dim target階層_30以降 As IEnumerable(Of DataSet_Sagyo.U040Row) = _
                From c In _dsSagyo.U040 _
                Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                      c.L001_積算No = 積算ID AndAlso
                      c.L002_階層ID >= 30 '階層10、20以外は 30以上であると仮定

            ' The copies are collected here and added only after the loop, because adding to U040
            ' while the query over it is being enumerated would change the rows it is reading.
            Dim rs30 = New List(Of DataSet_Sagyo.U040Row)

            ' This is the highest level among the rows at 30 or above. First throws when there are
            ' none, and the Catch turns that into False.
            Dim i_塗装新設 As Integer = (From a In target階層_30以降 Order By a.L002_階層ID Descending).First.L002_階層ID
            For Each n In target階層_30以降
                Dim r_階層30 As DataSet_Sagyo.U040Row
                r_階層30 = _dsSagyo.U040.NewU040Row
                For i = 0 To _dsSagyo.U040.Columns.Count - 1
                    r_階層30(i) = n(i)
                Next
                r_階層30.L001_積算No = int追加対象L001

                '階層ID ２以降の行は、最大行に +1　を加える
                If n.L002_階層ID > 30 Then
                    i_塗装新設 += 1
                    r_階層30.L002_階層ID = i_塗装新設
                End If

                rs30.Add(r_階層30)
            Next

            For Each n In rs30
                _dsSagyo.U040.AddU040Row(n)
            Next

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' This follows the same pattern as the U040 step, on U000. Here the level 10 and 20 copies
    ''' also get row, reference and child document numbers. For document 0, both existing rows get
    ''' L007_子設計書ID 130000 instead of a name edit.
    ''' </summary>
    Protected Overrides Function insert_複数設計書レコード_000(int追加対象L001 As Integer, _
                                                               追加_複数設計書No As Integer, _
                                                               row複数設計書 As Row_複数設計書) As Boolean

        Try

            '一度,表示/印刷操作をすれば,リストと同じ数のレコードがDSに格納され,2度目からは実行されない.

            If _dsSagyo.U000.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                                           c.L001_設計書階層積算No = 積算ID AndAlso
                                           c.L002_設計書階層カウントNo > 10).Count < 1 Then

                ' As in the U040 step, the fill runs only when no rows above level 10 exist yet,
                ' and a failed fill returns False.
                If _dm_Sagyo.U000_FillBy_L000(_dsSagyo, CType(設計書No, Integer), False) = False Then Return False

            End If

            Dim target階層_10 As DataSet_Sagyo.U000Row = _
                (From c In _dsSagyo.U000 _
                Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                      c.L001_設計書階層積算No = 積算ID AndAlso
                      c.L002_設計書階層カウントNo = 10 _
                ).FirstOrDefault

            Dim sd As New FenleTra.Common.ObraNex.DalviLin

            If target階層_10 IsNot Nothing Then
                If 追加_複数設計書No = 0 Then
                    target階層_10.L007_子設計書ID = 130000
                Else
                    Dim r_階層10 As DataSet_Sagyo.U000Row
                    r_階層10 = _dsSagyo.U000.NewU000Row

                    For i = 0 To _dsSagyo.U000.Columns.Count - 1
                        r_階層10(i) = target階層_10(i)
                    Next

                    ' Example for document 2: count 12, row 3, reference 12 and child ID 130020.
                    ' That child ID matches the 積算No of the title row built for the same document
                    ' in insert_複数設計書レコード.
                    r_階層10.L002_設計書階層カウントNo = 10 + 追加_複数設計書No
                    r_階層10.L003_設計書階層行 = 追加_複数設計書No + 1
                    r_階層10.L005_設計書階引用ID = 10 + 追加_複数設計書No
                    r_階層10.L007_子設計書ID = 130000 + 10 * 追加_複数設計書No

                    _dsSagyo.U000.AddU000Row(r_階層10)
                End If
            End If

            Dim target階層_20 As DataSet_Sagyo.U000Row = _
                (From c In _dsSagyo.U000 _
                Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                      c.L001_設計書階層積算No = 積算ID AndAlso
                      c.L002_設計書階層カウントNo = 20 _
                ).FirstOrDefault

            If target階層_20 IsNot Nothing Then
                If 追加_複数設計書No = 0 Then
                    target階層_20.L007_子設計書ID = 130000
                Else
                    Dim r_階層20 As DataSet_Sagyo.U000Row
                    r_階層20 = _dsSagyo.U000.NewU000Row

                    For i = 0 To _dsSagyo.U000.Columns.Count - 1
                        r_階層20(i) = target階層_20(i)
                    Next

                    ' This uses the same numbering as level 10 but offset from 20, so document 2
                    ' gets count 22 and reference 22.
                    r_階層20.L002_設計書階層カウントNo = 20 + 追加_複数設計書No
                    r_階層20.L003_設計書階層行 = 追加_複数設計書No + 1
                    r_階層20.L005_設計書階引用ID = 20 + 追加_複数設計書No
                    r_階層20.L007_子設計書ID = 130000 + 10 * 追加_複数設計書No

                    _dsSagyo.U000.AddU000Row(r_階層20)
                End If
            End If

            Dim target階層_30以降 As IEnumerable(Of DataSet_Sagyo.U000Row) = _
             From c In _dsSagyo.U000 _
             Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso
                   c.L001_設計書階層積算No = 積算ID AndAlso
                   c.L002_設計書階層カウントNo >= 30 '現在,下層に子は無い.……10階層固定

            Dim rs30 = New List(Of DataSet_Sagyo.U000Row)
            ' The deferred query is evaluated here. If there are no rows at 30 or above, First
            ' throws and the Catch returns False.
            Dim i_塗装新設 As Integer = (From a In target階層_30以降 Order By a.L002_設計書階層カウントNo Descending).First.L002_設計書階層カウントNo
            For Each n In target階層_30以降
                Dim r_階層30 As DataSet_Sagyo.U000Row
                r_階層30 = _dsSagyo.U000.NewU000Row
                For i = 0 To _dsSagyo.U000.Columns.Count - 1
                    r_階層30(i) = n(i)
                Next
                r_階層30.L001_設計書階層積算No = int追加対象L001

                '階層ID ３階以降の行は、最終行に +1　を加える
                If n.L002_設計書階層カウントNo > 30 Then
                    i_塗装新設 += 1
                    r_階層30.L002_設計書階層カウントNo = i_塗装新設
                    ' The reference ID becomes the negative of the new level, for example -33 for
                    ' level 33, built as a string and converted back by CInt.
                    r_階層30.L005_設計書階引用ID = CInt("-" & i_塗装新設)
                End If

                rs30.Add(r_階層30)
            Next

            ' The copies are added after the loop for the same reason as in the U040 step.
            For Each n In rs30
                _dsSagyo.U000.AddU000Row(n)
            Next

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

        Return True
    End Function


End Class
