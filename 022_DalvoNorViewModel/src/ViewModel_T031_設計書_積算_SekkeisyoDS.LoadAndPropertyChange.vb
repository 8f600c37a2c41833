Imports DalvoNor.Model
Imports FenleTra.Common

Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' TryCast leaves _dsSekkeisyo as Nothing when the application property is missing or holds
    ''' another type. Every later lookup goes through this field, so the shared dataset must be
    ''' stored before this constructor runs.
    ''' </summary>
    Public Sub New(ByVal arg設計書No As Integer)
        _dm_Sekkeisyo = New DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
        _dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
        Me.設計書No = arg設計書No
    End Sub

    ''' <summary>
    ''' Nothing is loaded here: ViewModel_T030_設計書_SekkeisyoDS.Fill_DataSet has filled T030 and
    ''' T031 into the shared dataset.
    ''' </summary>
    Protected Overrides Function Fill_DataSet() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Same routing as the work-table variant: 0..積算No最大値 to the main list, six digits
    ''' starting "13" to the headings, "10" to the details. True when the main list has rows.
    ''' </summary>
    Protected Overrides Function SetInstance_from_DataSet() As Boolean
        Dim lst_t031 As New List(Of DataSet_Sekkeisyo.T031Row)
        ' Only rows of this document are gathered into lst_t031. When the lookup returns False,
        ' nothing is routed, and the result depends only on what lstT031_設計書_積算 already holds.
        If _dm_Sekkeisyo.GetList_T031_L000(_dsSekkeisyo, lst_t031, CInt(Me.設計書No)) Then
            For Each row In lst_t031
                Try
                    ' The record is built before the number is tested, so a row whose number fits
                    ' none of the three ranges is still converted and then dropped.
                    Dim sekkei_koumoku = SetInstance_from_DataSet_Sub(row)
                    Dim strNo = row.L001_積算No.ToString
                    ' The range test comes first, so a number inside 0..積算No最大値 never reaches the
                    ' prefix tests. For example, 130002 goes to the headings, 100007 goes to the
                    ' details, and a negative or seven-digit number is discarded.
                    If 0 <= row.L001_積算No And row.L001_積算No <= 積算No最大値 Then
                        Me.lstT031_設計書_積算.Add(sekkei_koumoku)
                    ElseIf strNo.StartsWith("13") And strNo.Length = 6 Then
                        Me.lstT031_複数設計書_表題.Add(sekkei_koumoku)
                    ElseIf strNo.StartsWith("10") And strNo.Length = 6 Then
                        Me.lstT031_複数設計書_明細.Add(sekkei_koumoku)
                    End If
                Catch ex As Exception
                    ' A row that throws is logged and skipped, and the loop goes on with the next
                    ' row.
                    myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
                    myFilelog.Append(ex.Message, EventLogEntryType.Warning)
                End Try
            Next
        End If
        Return Me.lstT031_設計書_積算.Count > 0
    End Function

    ''' <summary>
    ''' One estimate record from a stored T031 row; null columns keep the record's defaults.
    ''' Coded columns ("V0 12", "W1 5", "K0 3") are split into flag (2nd character) and ID (from
    ''' the 4th).
    ''' </summary>
    Private Function SetInstance_from_DataSet_Sub(ByVal row As DataSet_Sekkeisyo.T031Row) As Row_T031_設計書_積算
        Dim r As New Row_T031_設計書_積算
        r.T031_L001_積算ID = row.L001_積算No
        If Not row.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then r.T031_A010_工事費番号 = row.A010_経費近接項目_子設計書基本情報_子設計書番号
        If Not row.IsA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1Null Then r.T031_A017_工事費名 = row.A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1
        If Not row.IsA030_機械運転_明細数量端数処理1_損料Null Then r.T031_A030_グループ名 = row.A030_機械運転_明細数量端数処理1_損料
        ' Length > 3 makes Substring(3) non-empty. A shorter value leaves both fields at their
        ' defaults instead of throwing.
        If Not row.IsA035_A_予備2Null AndAlso row.A035_A_予備2.Length > 3 Then
            r.T031_A035_発注者マスター_階層標準ユーザー = row.A035_A_予備2.Substring(1, 1)
            r.T031_A035_発注者マスター_階層ID = row.A035_A_予備2.Substring(3)
        End If
        If Not row.IsA036_A_予備3Null AndAlso row.A036_A_予備3.Length > 3 Then
            r.T031_A036_発注者マスター_標準ユーザー = row.A036_A_予備3.Substring(1, 1)
            r.T031_A036_発注者マスター_ID = row.A036_A_予備3.Substring(3)
        End If
        Dim int単価適用日 As Integer
        ' Text that is not an integer fails TryParse and leaves the date at its default instead of
        ' raising an error.
        If Not row.IsA037_A_予備4Null AndAlso Integer.TryParse(row.A037_A_予備4, int単価適用日) Then r.T031_A037_単価適用日 = int単価適用日
        If Not row.IsA039_A_予備5Null Then r.T031_A039_単価地区 = row.A039_A_予備5
        If Not row.IsD000_対象年月日Null Then r.T031_D000_歩掛年月日 = row.D000_対象年月日
        If Not row.IsM025_M_予備5Null Then r.T031_M025_歩掛年月日_履歴 = row.M025_M_予備5
        If Not row.IsA042_A_予備8Null AndAlso row.A042_A_予備8.Length > 3 Then
            r.T031_A042_計算設定マスター_標準ユーザー = row.A042_A_予備8.Substring(1, 1)
            r.T031_A042_計算設定マスター_ID = row.A042_A_予備8.Substring(3)
        End If
        If Not row.IsA043_A_予備9Null Then r.T031_A043_計算設定マスター_キーワード = row.A043_A_予備9
        If Not row.IsA044_A_予備10Null AndAlso row.A044_A_予備10.Length > 3 Then
            r.T031_A044_経費区分マスター_階層標準ユーザー = row.A044_A_予備10.Substring(1, 1)
            r.T031_A044_経費区分マスター_階層ID = row.A044_A_予備10.Substring(3)
        End If
        If Not row.IsM900_M_予備8Null Then
            ' M900_M_予備8 holds several keyed values in one text, and each one is read by its key
            ' name.
            Dim sstd As New ObraNex.DalviLin
            r.T031_M900_施工パッケージ設定 = sstd.PrmGet(row.M900_M_予備8, "施工パッケージ設定")
            r.T031_M900_週休補正区分 = sstd.PrmGet(row.M900_M_予備8, "週休補正区分")
            r.Set週休補正係数(row.M900_M_予備8)
            r.T031_M900_工種別歩掛年度 = sstd.PrmGet(row.M900_M_予備8, "工種別歩掛年度")
            ' Only the exact text "True" gives True. Any other value, such as "true" or an empty
            ' string, gives False.
            r.T031_M900_単価詳細設定_手動更新 = (sstd.PrmGet(row.M900_M_予備8, "単価詳細設定_手動更新") = "True")
        End If
        If Not row.IsA007_経費区分標準ユーザーNull Then r.T031_A007_経費区分マスター_標準ユーザー = row.A007_経費区分標準ユーザー
        If Not row.IsA001_経費区分IDNull Then r.T031_A001_経費区分マスター_ID = row.A001_経費区分ID
        If Not row.IsA006_経費区分区分Null Then r.T031_A006_経費区分マスター_区分 = row.A006_経費区分区分
        If Not row.IsA008_経費区分TypeNull Then r.T031_A008_経費区分マスター_タイプ = row.A008_経費区分Type
        If Not row.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull Then r.T031_A011_経費区分マスター_名称 = row.A011_経費区分名称_子設計書基本情報_事業名称タイトル
        If Not row.IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull Then r.T031_A012_経費区分マスター_規格 = row.A012_経費区分規格_子設計書基本情報_工事名称タイトル
        If Not row.IsD001_経費区分対象年月日Null Then r.T031_D001_経費区分マスター_対象年月日 = row.D001_経費区分対象年月日
        ' The first character is dropped. For example, "Xab" gives "ab". A value of two characters
        ' or fewer is ignored.
        If Not row.IsA015_単価パターン名称_子設計書基本情報_事業者名Null AndAlso row.A015_単価パターン名称_子設計書基本情報_事業者名.Length > 2 Then
            r.T031_A015_単価パターン名称 = row.A015_単価パターン名称_子設計書基本情報_事業者名.Substring(1)
        End If
        ' Slots 1-20 are M100_基礎単価01位..M119_基礎単価20位, slots 1-10 M150_損料単価01位..M159_損料単価10位.
        For i = 1 To 20
            Dim col = String.Format("M{0}_基礎単価{1:00}位", 99 + i, i)
            ' Only non-null columns become keys. PropertyChange_T031_単価詳細設定_基礎01_20 writes "" for
            ' a missing key, so a null slot is saved back as "".
            If Not row.IsNull(col) Then r.T031_単価詳細設定_基礎01_20.Add(i, row(col))
        Next
        For i = 1 To 10
            Dim col = String.Format("M{0}_損料単価{1:00}位", 149 + i, i)
            If Not row.IsNull(col) Then r.T031_単価詳細設定_損料01_10.Add(i, row(col))
        Next
        ' This helper runs after the column mapping above, so whatever it assigns to the same
        ' properties overrides those values.
        SetT031_設計書_積算FromDataSet_SekkeisyoT031Row(row, r)
        Return r
    End Function

    ''' <summary>
    ''' Makes the T031 row of this document and 積算ID active. False when there is none.
    ''' </summary>
    Protected Overrides Function 積算DatasetChange(arg積算ID As Integer) As Boolean
        Dim dr = getDataSetRow_L001(arg積算ID)
        ' When no row matches, active_DatasetRow and 積算ID keep their previous values. Later writes
        ' therefore still go to the old row.
        If dr Is Nothing Then Return False
        active_DatasetRow = dr
        積算ID = arg積算ID
        Return True
    End Function

    Private Function getDataSetRow_L001(L001 As Integer) As DataSet_Sekkeisyo.T031Row
        ' Returns Nothing when no row matches. If several rows share the key, the first one in
        ' table order is returned.
        Return _dsSekkeisyo.T031.FirstOrDefault(Function(c) c.L000_設計書No = CInt(設計書No) AndAlso c.L001_積算No = L001)
    End Function

#Region "Properyの変更"
    ' The values are written in the stored form that SetInstance_from_DataSet_Sub reads back.
    Protected Overrides Sub PropertyChange_T031_A010_工事費番号(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        ' Setters keyed by L001 do nothing when the row is missing, so a stale 積算ID is dropped
        ' silently.
        If dr IsNot Nothing Then dr.A010_経費近接項目_子設計書基本情報_子設計書番号 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A017_工事費名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A030グループ名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A030_機械運転_明細数量端数処理1_損料 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A035_発注者マスター_階層(セットする文字 As String)
        ' This setter and the others without an L001 argument write to active_DatasetRow.
        ' 積算DatasetChange must therefore have selected the row first. The text should already be
        ' in coded form, for example "V0 12", so that the loader can split it back.
        active_DatasetRow.A035_A_予備2 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A036_発注者マスター(セットする文字 As String)
        active_DatasetRow.A036_A_予備3 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A037_単価適用日(単価適用日 As Integer)
        ' Stored as text. The loader reads it back with Integer.TryParse.
        active_DatasetRow.A037_A_予備4 = 単価適用日.ToString
    End Sub

    Protected Overrides Sub PropertyChange_T031_A039_単価地区(単価地区 As String)
        active_DatasetRow.A039_A_予備5 = 単価地区
    End Sub

    Protected Overrides Sub PropertyChange_T031_D000_歩掛年月日(歩掛年月日 As Date)
        ' Writes to the active row's date column. The loader copies it back into T031_D000_歩掛年月日.
        active_DatasetRow.D000_対象年月日 = 歩掛年月日
    End Sub

    Protected Overrides Sub PropertyChange_T031_M025_歩掛年月日_履歴(歩掛年月日_履歴 As String)
        active_DatasetRow.M025_M_予備5 = 歩掛年月日_履歴
    End Sub

    Protected Overrides Sub PropertyChange_T031_A042_計算設定マスター(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        ' Expects the coded form that the loader splits into flag and ID.
        If dr IsNot Nothing Then dr.A042_A_予備8 = セットする文字
    End Sub

    ''' <summary>T031 has no column for the master's date (the master keeps it in M900_M_予備9).</summary>
    Protected Overrides Sub PropertyChange_T031_M900_計算設定マスター_更新日(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A015_単価パターン名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        ' The loader drops the first character, so the value must include that leading character.
        If dr IsNot Nothing Then dr.A015_単価パターン名称_子設計書基本情報_事業者名 = セットする文字
    End Sub

    ''' <summary>T031 has no column for the pattern's date (the master keeps it in M900_M_予備9).</summary>
    Protected Overrides Sub PropertyChange_T031_M900_単価パターン_更新日(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A044_経費区分マスター_階層(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        ' Also expects the coded form, with the flag at the second character and the ID from the
        ' fourth.
        If dr IsNot Nothing Then dr.A044_A_予備10 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A006_経費区分マスター_区分(L001 As Integer, 経費区分マスター_区分 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A006_経費区分区分 = 経費区分マスター_区分
    End Sub

    Protected Overrides Sub PropertyChange_T031_A007_経費区分マスター_標準ユーザー(L001 As Integer, 経費区分マスター_標準ユーザー As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A007_経費区分標準ユーザー = 経費区分マスター_標準ユーザー
    End Sub

    Protected Overrides Sub PropertyChange_T031_A008_経費区分マスター_タイプ(L001 As Integer, 経費区分マスター_タイプ As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A008_経費区分Type = 経費区分マスター_タイプ
    End Sub

    Protected Overrides Sub PropertyChange_T031_A001_経費区分マスター_ID(L001 As Integer, 経費区分マスター_ID As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A001_経費区分ID = 経費区分マスター_ID
    End Sub

    Protected Overrides Sub PropertyChange_T031_D001_経費区分マスター_対象年月日(対象年月日 As Date)
        ' Goes to the active row, not to a row found by L001.
        active_DatasetRow.D001_経費区分対象年月日 = 対象年月日
    End Sub

    Protected Overrides Sub PropertyChange_T031_D010_経費区分マスター_更新日(更新日 As Date)
        active_DatasetRow.D010_経費区分更新日 = 更新日
    End Sub

    Protected Overrides Sub PropertyChange_T031_I050_経費区分マスター_更新番号(更新番号 As Integer)
        ' Written to the active row, like 更新日 above.
        active_DatasetRow.I050_経費区分更新番号 = 更新番号
    End Sub

    Protected Overrides Sub PropertyChange_T031_M900(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        ' Replaces the whole keyed text. The caller must pass every key, because any key left out
        ' is lost.
        If dr IsNot Nothing Then dr.M900_M_予備8 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_計算設定データ(activeRow As Row_T031_設計書_積算)
        ' There is no missing-row check here. The lookup uses the record's own 積算ID, and its
        ' result, possibly Nothing, is passed straight to Set計算設定データToRow.
        Set計算設定データToRow(activeRow, getDataSetRow_L001(activeRow.T031_L001_積算ID))
    End Sub

    Protected Overrides Sub PropertyChange_T031_M035_予備(activeRow As Row_T031_設計書_積算)
        Dim dr = getDataSetRow_L001(activeRow.T031_L001_積算ID)
        ' Only M035_M_予備7 is copied, taken from the record's field of the same suffix.
        If dr IsNot Nothing Then dr.M035_M_予備7 = activeRow.T031_M035_M_予備7
    End Sub
#End Region

End Class
