' Implements the base view model's hooks against a typed Sekkeisyo dataset, using the T031 and
' T041 tables. The code-replacement methods all work on T041 rows selected by 設計書No, 積算ID, 階層ID
' 指定行区分_10 and data kind EL_7_コード置き換え. Check loads and validates those rows, Delete marks them for
' deletion, and Insert adds one row per 連番. Insert writes the setting id in the form that Check
' reads back. The unit-price handlers copy position-keyed dictionaries into fixed T031 columns of
' active_DatasetRow, and getM900 also reads that row.
Option Strict Off
Option Explicit On

Imports FenleTra.htmlTable
Imports FenleTra

Imports FenleTra.SkFile
Imports FenleTra.DGV

Imports DalvoNor.SekisanClasses

Imports GrapeCity.Windows.SpreadGrid
Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' The T031 row that getM900 and both property-change handlers read or write. None of these
    ''' members assign it, and they use it without a null check, so it has to refer to a row before
    ''' any of them runs.
    ''' </summary>
    Dim active_DatasetRow As DataSet_Sekkeisyo.T031Row


    ''' <summary>
    ''' Reports its result as a status string. It returns "Fillエラー" when loading fails and "T041無し"
    ''' when this 積算ID has no rows. It returns "計算設定_ID_無し" at the first row without a setting id,
    ''' "全て_計算設定_ID有り" when every row has one, and "" after an exception.
    ''' </summary>
    Protected Overrides Function T041_コード置き換え_Check() As String
        Try

            ' PrmGet is asked for the 計算設定_ID entry of M900_M_予備1. This is the same key that
            ' Insert writes as "計算設定_ID=<id>;".
            Dim stringData As New FenleTra.Common.ObraNex.DalviLin

            ' This test spans the whole 設計書No rather than one 積算ID. The rows are therefore
            ' loaded from the database only when none of this document's rows are in the
            ' dataset yet, which avoids a second load on later calls. A row marked for deletion
            ' is matched on its original fields, since its current ones can't be read.
            If _dsSekkeisyo.T041.Where(Function(c) If(c.RowState = DataRowState.Deleted,
            CInt(c("L000_設計書No", DataRowVersion.Original)) = 設計書No AndAlso CInt(c("L002_階層ID", DataRowVersion.Original)) = FenleTra.eDataKbn.指定行区分_10 _
            AndAlso CInt(c("I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価", DataRowVersion.Original)) = FenleTra.eU041_データ区分.EL_7_コード置き換え,
            c.L000_設計書No = 設計書No AndAlso c.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
            AndAlso c.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え)).FirstOrDefault Is Nothing Then
                ' A failed load returns straight away, before any filtering is done.
                If _dm_Sekkeisyo.T041_FillBy_L000_L002_I000(_dsSekkeisyo, 設計書No, FenleTra.eDataKbn.指定行区分_10, FenleTra.eU041_データ区分.EL_7_コード置き換え, False) = False Then Return "Fillエラー"
            End If

            ' Unlike the load test, this query is narrowed to the current 積算ID and skips deleted
            ' rows. It is deferred, so Count and ToList each run it again.
            Dim dts = _dsSekkeisyo.T041.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
            AndAlso c.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え)

            If dts.Count < 1 Then Return "T041無し"

            ' Stops at the first failing row. For example, if the second of three rows has no id,
            ' the third row is never looked at.
            For Each rowT041 In dts.ToList()
                ' The null test must come first, because the typed accessor throws on DBNull
                ' instead of returning Nothing.
                If rowT041.IsM900_M_予備1Null Then
                    Return "計算設定_ID_無し"
                End If

                ' A value that is empty or only whitespace counts as missing. For example,
                ' "計算設定_ID=;" from an empty id fails here.
                If String.IsNullOrWhiteSpace(stringData.PrmGet(rowT041.M900_M_予備1, "計算設定_ID")) Then
                    Return "計算設定_ID_無し"
                End If
            Next

            Return "全て_計算設定_ID有り"

        Catch ex As Exception
            ' After logging, execution falls through to the final Return "". That value matches
            ' none of the status strings, so callers can tell an exception apart from a real
            ' result.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try

        Return ""
    End Function
    ''' <summary>
    ''' Marks every live code-replacement row of the current 積算ID for deletion. Rows added since the
    ''' last AcceptChanges are dropped from the table at once. Other rows stay as Deleted until the
    ''' changes are saved, which is why Check's load test reads the original versions of deleted
    ''' rows.
    ''' </summary>
    Protected Overrides Sub T041_コード置き換え_Delete()
        Try
            ' The result is copied into a list before anything is deleted. Deleting an added row
            ' removes it from the table, and that would break an enumeration still running over
            ' the table.
            Dim rows = _dsSekkeisyo.T041.Where(Function(a) a.RowState <> DataRowState.Deleted AndAlso a.L000_設計書No = 設計書No AndAlso a.L001_積算No = 積算ID AndAlso a.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
                                        AndAlso a.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え).ToList()

            ' With an empty list, no rows are touched.
            If rows.Count > 0 Then
                For i = 0 To rows.Count - 1
                    If rows(i) IsNot Nothing Then
                        rows(i).Delete()
                    End If
                Next
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a row only when no live row with the same keys and the same L004_区分行 = 連番 exists. A
    ''' matching row is left exactly as it is, even if its 置き換え元 or 置き換え先 differ from the values
    ''' passed in.
    ''' </summary>
    Protected Overrides Sub T041_コード置き換え_Insert(連番 As Integer, 置き換え元 As String, 置き換え先 As String, M900_計算設定マスター_ID As String, M900_計算設定マスター_更新日 As Date)
        Try
            Dim stringData As New FenleTra.Common.ObraNex.DalviLin

            Dim row = _dsSekkeisyo.T041.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
                AndAlso c.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え AndAlso c.L004_区分行 = 連番).FirstOrDefault

            If row Is Nothing Then
                ' The new row is built as a typed T041Row so that the key columns can be set
                ' before the row joins the table.
                Dim rowT041 = CType(_dsSekkeisyo.T041.NewRow, DataSet_Sekkeisyo.T041Row)
                rowT041.L000_設計書No = 設計書No
                rowT041.L001_積算No = 積算ID
                rowT041.L002_階層ID = FenleTra.eDataKbn.指定行区分_10
                rowT041.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え
                rowT041.L004_区分行 = 連番
                ' A001_Key1 holds the source code and A011_データ1 holds the replacement.
                rowT041.A001_Key1 = 置き換え元
                rowT041.A011_データ1 = 置き換え先
                ' Stored as a key=value pair ending in a semicolon. For example, id "12" gives
                ' "計算設定_ID=12;", which Check's PrmGet lookup reads back.
                rowT041.M900_M_予備1 = "計算設定_ID=" & M900_計算設定マスター_ID & ";"
                ' The row enters the table in the Added state. Only the saving code writes it to
                ' the database.
                _dsSekkeisyo.T041.Rows.Add(rowT041)
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub
    ''' <summary>
    ''' Returns "" instead of DBNull, so callers always get a string. The null test is needed
    ''' because the typed accessor throws on a null column.
    ''' </summary>
    Protected Overrides Function getM900() As String
        If active_DatasetRow.IsM900_M_予備8Null Then
            Return ""
        Else
            Return active_DatasetRow.M900_M_予備8
        End If
    End Function


    '共通
    '単価詳細設定_基礎01_20
    Protected Overrides Sub PropertyChange_T031_単価詳細設定_基礎01_20(単価詳細設定_基礎01_20 As Dictionary(Of Integer, String))

        ' Keys 1 to 20 map in order onto M100 to M119. A missing key writes "" rather than keeping
        ' the old value, so each call replaces all twenty slots. For example, {1:"A", 3:"B"} gives
        ' M100 = "A", M101 = "", M102 = "B", and "" in every later slot. Keys outside 1 to 20 are
        ' ignored.
        If 単価詳細設定_基礎01_20.ContainsKey(1) Then
            active_DatasetRow.M100_基礎単価01位 = 単価詳細設定_基礎01_20(1)
        Else
            active_DatasetRow.M100_基礎単価01位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(2) Then
            active_DatasetRow.M101_基礎単価02位 = 単価詳細設定_基礎01_20(2)
        Else
            active_DatasetRow.M101_基礎単価02位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(3) Then
            active_DatasetRow.M102_基礎単価03位 = 単価詳細設定_基礎01_20(3)
        Else
            active_DatasetRow.M102_基礎単価03位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(4) Then
            active_DatasetRow.M103_基礎単価04位 = 単価詳細設定_基礎01_20(4)
        Else
            active_DatasetRow.M103_基礎単価04位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(5) Then
            active_DatasetRow.M104_基礎単価05位 = 単価詳細設定_基礎01_20(5)
        Else
            active_DatasetRow.M104_基礎単価05位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(6) Then
            active_DatasetRow.M105_基礎単価06位 = 単価詳細設定_基礎01_20(6)
        Else
            active_DatasetRow.M105_基礎単価06位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(7) Then
            active_DatasetRow.M106_基礎単価07位 = 単価詳細設定_基礎01_20(7)
        Else
            active_DatasetRow.M106_基礎単価07位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(8) Then
            active_DatasetRow.M107_基礎単価08位 = 単価詳細設定_基礎01_20(8)
        Else
            active_DatasetRow.M107_基礎単価08位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(9) Then
            active_DatasetRow.M108_基礎単価09位 = 単価詳細設定_基礎01_20(9)
        Else
            active_DatasetRow.M108_基礎単価09位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(10) Then
            active_DatasetRow.M109_基礎単価10位 = 単価詳細設定_基礎01_20(10)
        Else
            active_DatasetRow.M109_基礎単価10位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(11) Then
            active_DatasetRow.M110_基礎単価11位 = 単価詳細設定_基礎01_20(11)
        Else
            active_DatasetRow.M110_基礎単価11位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(12) Then
            active_DatasetRow.M111_基礎単価12位 = 単価詳細設定_基礎01_20(12)
        Else
            active_DatasetRow.M111_基礎単価12位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(13) Then
            active_DatasetRow.M112_基礎単価13位 = 単価詳細設定_基礎01_20(13)
        Else
            active_DatasetRow.M112_基礎単価13位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(14) Then
            active_DatasetRow.M113_基礎単価14位 = 単価詳細設定_基礎01_20(14)
        Else
            active_DatasetRow.M113_基礎単価14位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(15) Then
            active_DatasetRow.M114_基礎単価15位 = 単価詳細設定_基礎01_20(15)
        Else
            active_DatasetRow.M114_基礎単価15位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(16) Then
            active_DatasetRow.M115_基礎単価16位 = 単価詳細設定_基礎01_20(16)
        Else
            active_DatasetRow.M115_基礎単価16位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(17) Then
            active_DatasetRow.M116_基礎単価17位 = 単価詳細設定_基礎01_20(17)
        Else
            active_DatasetRow.M116_基礎単価17位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(18) Then
            active_DatasetRow.M117_基礎単価18位 = 単価詳細設定_基礎01_20(18)
        Else
            active_DatasetRow.M117_基礎単価18位 = ""
        End If

        If 単価詳細設定_基礎01_20.ContainsKey(19) Then
            active_DatasetRow.M118_基礎単価19位 = 単価詳細設定_基礎01_20(19)
        Else
            active_DatasetRow.M118_基礎単価19位 = ""
        End If

        ' Key 20 fills the last slot, M119. Nothing reads a 21st entry.
        If 単価詳細設定_基礎01_20.ContainsKey(20) Then
            active_DatasetRow.M119_基礎単価20位 = 単価詳細設定_基礎01_20(20)
        Else
            active_DatasetRow.M119_基礎単価20位 = ""
        End If

    End Sub

    '単価詳細設定_損料01_10
    Protected Overrides Sub PropertyChange_T031_単価詳細設定_損料01_10(単価詳細設定_損料01_10 As Dictionary(Of Integer, String))

        ' Follows the same rule for the rental prices, mapping keys 1 to 10 onto M150 to M159. Any
        ' slot whose key is absent is cleared to "". For example, {2:"X"} leaves only M151 set.
        If 単価詳細設定_損料01_10.ContainsKey(1) Then
            active_DatasetRow.M150_損料単価01位 = 単価詳細設定_損料01_10(1)
        Else
            active_DatasetRow.M150_損料単価01位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(2) Then
            active_DatasetRow.M151_損料単価02位 = 単価詳細設定_損料01_10(2)
        Else
            active_DatasetRow.M151_損料単価02位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(3) Then
            active_DatasetRow.M152_損料単価03位 = 単価詳細設定_損料01_10(3)
        Else
            active_DatasetRow.M152_損料単価03位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(4) Then
            active_DatasetRow.M153_損料単価04位 = 単価詳細設定_損料01_10(4)
        Else
            active_DatasetRow.M153_損料単価04位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(5) Then
            active_DatasetRow.M154_損料単価05位 = 単価詳細設定_損料01_10(5)
        Else
            active_DatasetRow.M154_損料単価05位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(6) Then
            active_DatasetRow.M155_損料単価06位 = 単価詳細設定_損料01_10(6)
        Else
            active_DatasetRow.M155_損料単価06位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(7) Then
            active_DatasetRow.M156_損料単価07位 = 単価詳細設定_損料01_10(7)
        Else
            active_DatasetRow.M156_損料単価07位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(8) Then
            active_DatasetRow.M157_損料単価08位 = 単価詳細設定_損料01_10(8)
        Else
            active_DatasetRow.M157_損料単価08位 = ""
        End If

        If 単価詳細設定_損料01_10.ContainsKey(9) Then
            active_DatasetRow.M158_損料単価09位 = 単価詳細設定_損料01_10(9)
        Else
            active_DatasetRow.M158_損料単価09位 = ""
        End If

        ' Key 10 fills the last rental slot, M159. Larger keys have no column and are ignored.
        If 単価詳細設定_損料01_10.ContainsKey(10) Then
            active_DatasetRow.M159_損料単価10位 = 単価詳細設定_損料01_10(10)
        Else
            active_DatasetRow.M159_損料単価10位 = ""
        End If

    End Sub


End Class
