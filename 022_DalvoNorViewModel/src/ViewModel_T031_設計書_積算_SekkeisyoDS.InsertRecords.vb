' Adds one child design document (複数設計書) to the loaded 設計書 dataset, changing only the in-memory
' tables of _dsSekkeisyo. insert_複数設計書レコード builds two T031 rows from the base row whose 積算No is 0:
' a detail row keyed 100000 + 10×追加No and a title row keyed 30000 higher. It appends view-model
' copies of them to two lists, then runs the 040, 000, 042 and 043 steps in that order, stopping
' at the first that returns False. The 040 and 000 steps clone the hierarchy rows of T040 and T000
' for the current 積算ID, and reload the table first when it holds no rows beyond key 10. Exceptions
' are written to the event log and the file log and reported as False.
Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex

Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
    Inherits ViewModel_T031_設計書_積算

#Region "Sub insert_複数設計書レコード"

    ''' <summary>
    ''' Returns True only when every step succeeds. The four follow-on inserts run even when the
    ''' base T030 or T031 row is missing, and in that case no T031 rows are added. Example for
    ''' 追加_複数設計書No = 2: int複数設計書No is 20, the detail key is 100020 and the title key is 130020.
    ''' </summary>
    Public Overrides Function insert_複数設計書レコード(追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Try
            ' T030 is matched on 設計書No alone, with no RowState filter; the T031 template is the
            ' non-deleted row whose 積算No is 0.
            Dim T030row = (From c In _dsSekkeisyo.T030
                           Where c.L000_設計書No = 設計書No).FirstOrDefault
            Dim T031row = (From c In _dsSekkeisyo.T031
                           Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 0).FirstOrDefault
            Dim int複数設計書No As Integer = 追加_複数設計書No * 10
            Dim int複数設計書_L001 As Integer = 100000 + int複数設計書No
            ' Both rows are required because the template supplies the column types and T030
            ' supplies the title fields for the second row.
            If (T030row IsNot Nothing) And (T031row IsNot Nothing) Then
                Dim row = _dsSekkeisyo.T031.NewT031Row
                For i = 0 To _dsSekkeisyo.T031.Columns.Count - 1
                    ' Numeric columns are zeroed according to the runtime type of the template's
                    ' value at the same index. A template column holding DBNull matches none of
                    ' these names and keeps the new row's default.
                    If T031row(i).GetType.Name.StartsWith("Int") Or
                       T031row(i).GetType.Name.StartsWith("Byte") Or
                       T031row(i).GetType.Name.StartsWith("Decimal") Or
                       T031row(i).GetType.Name.StartsWith("Single") Then
                        row(i) = 0
                    ElseIf T031row(i).GetType.Name.StartsWith("Date") Then
                    End If
                Next

                row.L000_設計書No = 設計書No
                row.L001_積算No = int複数設計書_L001
                ' A044 and A042 each store a one-letter tag, then the standard/user marker and the
                ' ID, separated by a space.
                row.A044_A_予備10 = "K" & row複数設計書.経費区分_階層標準ユーザー & " " & row複数設計書.経費区分_階層ID
                row.A001_経費区分ID = row複数設計書.経費区分_ID
                row.A006_経費区分区分 = row複数設計書.経費区分_区分
                row.A007_経費区分標準ユーザー = row複数設計書.経費区分_標準ユーザー
                row.A008_経費区分Type = row複数設計書.経費区分_タイプ
                row.D000_対象年月日 = row複数設計書.経費区分マスター_対象年月日
                row.D001_経費区分対象年月日 = row複数設計書.経費区分マスター_対象年月日
                row.D010_経費区分更新日 = row複数設計書.経費区分マスター_更新日
                row.I050_経費区分更新番号 = row複数設計書.経費区分マスター_更新番号
                ' L006 points at the title row created below (key + 30000) and L007 points back at
                ' this row's own key, which ties the pair together; for 追加 2 these are 130020 and
                ' 100020.
                row.L006_経費合算設計書No = int複数設計書_L001 + 30000
                row.L007_経費合算積算No = int複数設計書_L001
                ' Splits on CRLF, CR and LF. The first line becomes the name and the second the
                ' spec; any further lines are dropped.
                Dim ss As String() = row複数設計書.経費区分名.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
                If ss.Length >= 1 Then
                    row.A011_経費区分名称_子設計書基本情報_事業名称タイトル = ss(0)
                End If
                If ss.Length >= 2 Then
                    row.A012_経費区分規格_子設計書基本情報_工事名称タイトル = ss(1)
                End If
                row.A042_A_予備8 = "W" & row複数設計書.計算設定_標準ユーザー & " " & row複数設計書.計算設定_ID
                ' After the row is added, a view-model copy goes to the detail list; the title row
                ' below goes to the title list instead.
                _dsSekkeisyo.T031.AddT031Row(row)

                Dim instance = New Row_T031_設計書_積算
                instance = SetInstance_from_DataSet_Sub(row)
                Me.lstT031_複数設計書_明細.Add(instance)

                ' Title row: the same numeric zero-fill from the template, then a key 30000 above
                ' the detail row, so it matches that row's L006 and the T000 L007_子設計書ID set in
                ' the 000 step (130000 + 10×追加).
                Dim row2 = _dsSekkeisyo.T031.NewT031Row
                For i = 0 To _dsSekkeisyo.T031.Columns.Count - 1
                    If T031row(i).GetType.Name.StartsWith("Int") Or
                       T031row(i).GetType.Name = "Byte" Or
                       T031row(i).GetType.Name = "Decimal" Or
                       T031row(i).GetType.Name = "Single" Then
                        row2(i) = 0
                    End If
                Next
                row2.L000_設計書No = 設計書No
                row2.L001_積算No = int複数設計書_L001 + 30000
                ' All five date columns receive today's date without a time part.
                row2.D010_経費区分更新日 = Now.Date
                row2.D011_D_予備1 = Now.Date
                row2.D012_D_予備2 = Now.Date
                row2.D013_D_予備3 = Now.Date
                row2.D014_D_予備4 = Now.Date

                ' Stores the 1-based position of this child document: 追加 0 gives 1 and 追加 2 gives
                ' 3.
                row2.L010_明細_直工_内訳表_含右大_N階層_階層数 = 追加_複数設計書No + 1
                row2.A010_経費近接項目_子設計書基本情報_子設計書番号 = row複数設計書.工事費番号
                ' Title fields are copied from T030 only when the source column is not null;
                ' otherwise the new row keeps its value.
                If Not T030row.IsA015_事業名_タイトルNull Then
                    row2.A011_経費区分名称_子設計書基本情報_事業名称タイトル = T030row.A015_事業名_タイトル
                End If
                If Not T030row.IsA016_工事名_タイトルNull Then
                    row2.A012_経費区分規格_子設計書基本情報_工事名称タイトル = T030row.A016_工事名_タイトル
                End If
                If Not T030row.IsA017_工事場所_タイトルNull Then
                    row2.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル = T030row.A017_工事場所_タイトル
                End If
                If Not T030row.IsA025_発注者名Null Then
                    row2.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 = T030row.A025_発注者名
                End If

                row2.A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1 = row複数設計書.工事費名
                If Not T030row.IsA023_工事場所1Null Then
                    row2.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = T030row.A023_工事場所1
                End If
                If Not T030row.IsM011_備考Null Then
                    row2.M011_基礎単価_亜熱帯補正 = T030row.M011_備考
                End If
                row2.A030_機械運転_明細数量端数処理1_損料 = row複数設計書.グループ名
                _dsSekkeisyo.T031.AddT031Row(row2)

                Dim instance2 = New Row_T031_設計書_積算
                instance2 = SetInstance_from_DataSet_Sub(row2)
                Me.lstT031_複数設計書_表題.Add(instance2)

            End If

            ' The steps run in a fixed order, 040, 000, 042 and 043, and all receive the detail
            ' key. The first False skips the rest, and rows already added to the dataset remain.
            If insert_複数設計書レコード_040(int複数設計書_L001, 追加_複数設計書No, row複数設計書) = False Then
                Return False
            End If

            If insert_複数設計書レコード_000(int複数設計書_L001, 追加_複数設計書No, row複数設計書) = False Then
                Return False
            End If

            If insert_複数設計書レコード_042(int複数設計書_L001, 追加_複数設計書No, row複数設計書) = False Then
                Return False
            End If

            If Me.insert_複数設計書レコード_043(int複数設計書_L001, 追加_複数設計書No, row複数設計書) = False Then
                Return False
            End If

        Catch ex As Exception
            ' Any exception is logged as a warning with event ID 1 to both logs and reported as
            ' False.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return True
    End Function

#End Region

#Region "Sub insert_複数設計書レコード_040"

    ''' <summary>
    ''' Works on the T040 rows of the current 設計書No and 積算ID. L002_階層ID 10 is the cost arrangement
    ''' row, 20 is the direct-work row, and 30 and above are the later cost rows.
    ''' </summary>
    Protected Overrides Function insert_複数設計書レコード_040(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Try
            ' T040 is refilled through T040_FillBy_L000 only when no non-deleted row beyond key 10
            ' exists for the current 積算ID; a failed fill ends the step with False.
            If (From c In _dsSekkeisyo.T040 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID > 10).Count < 1 Then
                If _dm_Sekkeisyo.T040_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then
                    Return False
                End If
            End If

            Dim rowT40 = (From c In _dsSekkeisyo.T040 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID = 10).FirstOrDefault
            '複数設計書_積算L002 = 30 複数設計書選択行
            '工事費整理行
            Dim s As New DalviLin
            If rowT40 IsNot Nothing Then
                ' The first child document (追加 0) reuses the existing row 10 and only rewrites the
                ' 名称_編集 parameter in M900. Later documents get a full column copy keyed 10 + 追加,
                ' for example 12 for 追加 2.
                If 追加_複数設計書No = 0 Then
                    rowT40.M900_M_予備2 = s.PrmSet(rowT40.M900_M_予備2, "名称_編集=" & row複数設計書.工事費名)
                Else
                    Dim row = _dsSekkeisyo.T040.NewT040Row
                    For i = 0 To _dsSekkeisyo.T040.Columns.Count - 1
                        row(i) = rowT40(i)
                    Next
                    row.L002_階層ID = 10 + 追加_複数設計書No
                    ' PrmSet is applied to row 10's M900 text, so each copy starts from row 10's
                    ' parameters and not from another copy's.
                    row.M900_M_予備2 = s.PrmSet(rowT40.M900_M_予備2, "名称_編集=" & row複数設計書.工事費名)
                    _dsSekkeisyo.T040.AddT040Row(row)
                End If
            End If

            '直工、準備行
            Dim rowT40_chokuko = (From c In _dsSekkeisyo.T040 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID = 20).FirstOrDefault
            If rowT40_chokuko IsNot Nothing Then
                ' Row 20 is cloned only when 追加 is not 0, with key 20 + 追加; for 追加 0 it is left
                ' unchanged.
                If 追加_複数設計書No <> 0 Then
                    Dim row = _dsSekkeisyo.T040.NewT040Row
                    For i = 0 To _dsSekkeisyo.T040.Columns.Count - 1
                        row(i) = rowT40_chokuko(i)
                    Next
                    row.L002_階層ID = 20 + 追加_複数設計書No
                    _dsSekkeisyo.T040.AddT040Row(row)
                End If
            End If

            '2点目以降の工事費
            Dim rows2 = From c In _dsSekkeisyo.T040 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID >= 30
            Dim addrows As New List(Of DataSet_Sekkeisyo.T040Row)
            ' The highest existing key seeds the renumbering. First throws when the set is empty,
            ' and the Catch turns that into False.
            Dim int_key As Integer = (From a In rows2 Order By a.L002_階層ID Descending).First.L002_階層ID
            ' Each row at 30 or above is copied under the new detail key. Row 30 keeps key 30, and
            ' rows above it get keys after the current maximum in enumeration order; for example,
            ' 30, 31 and 32 become 30, 33 and 34.
            For Each rowT40 In rows2
                Dim row = _dsSekkeisyo.T040.NewT040Row
                For i = 0 To _dsSekkeisyo.T040.Columns.Count - 1
                    row(i) = rowT40(i)
                Next
                row.L001_積算No = int追加対象L001
                If rowT40.L002_階層ID > 30 Then
                    int_key = int_key + 1
                    row.L002_階層ID = int_key
                End If
                addrows.Add(row)
            Next
            ' Copies are collected and added after the loop because rows2 is a deferred query over
            ' T040, and adding rows while it is being enumerated would change the table under the
            ' enumerator.
            For Each a In addrows
                _dsSekkeisyo.T040.AddT040Row(a)
            Next

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return True

    End Function

#End Region

#Region "Sub insert_複数設計書レコード_000"

    ''' <summary>
    ''' Mirrors the 040 step on T000. It also sets the row position, the quotation ID, and the
    ''' child-document ID that links to the T031 title row.
    ''' </summary>
    Protected Overrides Function insert_複数設計書レコード_000(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Try
            If (From c In _dsSekkeisyo.T000 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_設計書階層積算No = 積算ID AndAlso c.L002_設計書階層カウントNo > 10).Count < 1 Then
                If _dm_Sekkeisyo.T000_FillBy_L000(_dsSekkeisyo, 設計書No, False) = False Then
                    Return False
                End If
            End If

            Dim rowT000 = (From c In _dsSekkeisyo.T000 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_設計書階層積算No = 積算ID AndAlso c.L002_設計書階層カウントNo = 10).FirstOrDefault
            '複数設計書_積算L002 = 30 複数設計書選択行
            '工事費整理行
            Dim s As New DalviLin
            If rowT000 IsNot Nothing Then
                If 追加_複数設計書No = 0 Then
                    ' For 追加 0, rows 10 and 20 both stay in place and only receive child-document
                    ' ID 130000, which equals the first title row's key (100000 + 0 + 30000).
                    rowT000.L007_子設計書ID = 130000
                Else
                    Dim row = _dsSekkeisyo.T000.NewT000Row
                    For i = 0 To _dsSekkeisyo.T000.Columns.Count - 1
                        row(i) = rowT000(i)
                    Next
                    row.L002_設計書階層カウントNo = 10 + 追加_複数設計書No
                    ' Example for 追加 2: count key 12, row 3, quotation ID 12 and child-document ID
                    ' 130020.
                    row.L003_設計書階層行 = 追加_複数設計書No + 1 '工事費整理１行目をkey=1とする
                    row.L005_設計書階引用ID = 10 + 追加_複数設計書No
                    row.L007_子設計書ID = 130000 + (10 * 追加_複数設計書No)
                    _dsSekkeisyo.T000.AddT000Row(row)
                End If
            End If

            '直工、準備行
            Dim rowT000_chokuko = (From c In _dsSekkeisyo.T000 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_設計書階層積算No = 積算ID AndAlso c.L002_設計書階層カウントNo = 20).FirstOrDefault
            If rowT000_chokuko IsNot Nothing Then
                If 追加_複数設計書No = 0 Then
                    rowT000_chokuko.L007_子設計書ID = 130000
                Else
                    Dim row = _dsSekkeisyo.T000.NewT000Row
                    For i = 0 To _dsSekkeisyo.T000.Columns.Count - 1
                        row(i) = rowT000_chokuko(i)
                    Next
                    row.L002_設計書階層カウントNo = 20 + 追加_複数設計書No
                    row.L003_設計書階層行 = 追加_複数設計書No + 1
                    ' Row 20 copies follow the same scheme with base 20: for 追加 2, the key and
                    ' quotation ID are 22 and the row is 3.
                    row.L005_設計書階引用ID = 20 + 追加_複数設計書No
                    row.L007_子設計書ID = 130000 + (10 * 追加_複数設計書No)
                    _dsSekkeisyo.T000.AddT000Row(row)
                End If
            End If

            '2点目以降の工事費
            Dim rows2 = From c In _dsSekkeisyo.T000 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_設計書階層積算No = 積算ID AndAlso c.L002_設計書階層カウントNo >= 30
            Dim addrows As New List(Of DataSet_Sekkeisyo.T000Row)
            ' As in the 040 step, the maximum key among rows at 30 and above seeds the new
            ' numbers, and an empty set raises an exception that yields False.
            Dim int_key As Integer = (From a In rows2 Order By a.L002_設計書階層カウントNo Descending).First.L002_設計書階層カウントNo
            For Each rowT000 In rows2
                Dim row = _dsSekkeisyo.T000.NewT000Row
                For i = 0 To _dsSekkeisyo.T000.Columns.Count - 1
                    row(i) = rowT000(i)
                Next
                row.L001_設計書階層積算No = int追加対象L001
                If rowT000.L002_設計書階層カウントNo > 30 Then
                    int_key = int_key + 1
                    row.L002_設計書階層カウントNo = int_key
                    ' Renumbered rows also get a quotation ID made of a minus sign and the new
                    ' key, for example "-33"; row 30 keeps its original values.
                    row.L005_設計書階引用ID = "-" & int_key
                End If
                addrows.Add(row)
            Next
            ' Rows are added after the loop so the deferred rows2 query never enumerates a table
            ' that is being changed.
            For Each a In addrows
                _dsSekkeisyo.T000.AddT000Row(a)
            Next

        Catch ex As Exception
            ' Failures are logged as warnings to both logs and reported as False to
            ' insert_複数設計書レコード, which then stops.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return True

    End Function

#End Region

End Class
