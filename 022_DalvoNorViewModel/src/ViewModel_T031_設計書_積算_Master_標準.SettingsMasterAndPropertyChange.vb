' Links the estimate grid rows to the standard (T131) and user (T231) calculation-setting datasets
' behind them. When a design document is built, the two setters copy a master row's M035_M_予備8
' into the grid row's T031_M035_M_予備7 and keep that master row as the active one. The
' property-change overrides write edited grid values back into T131 rows. They find the target row
' by design number and 積算No, or use the active row directly. The T231 routines copy the grid row's
' 予備7 back to the active user row and then rerun the calculation-setting handlers.
Imports System.ComponentModel
Imports FenleTra.WPF.Commands
Imports GrapeCity.Windows.SpreadGrid
Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算
    Implements INotifyPropertyChanged


#Region "Imports DalvoNor.Model"
#End Region

#Region "設計書生成"

    Protected Overrides Sub SetT031_設計書_積算From標準計算設定マスタ(drT131 As DalvoNor.Model.DataSet_Hyoujyun.T131Row, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)
        MyBase.SetT031_設計書_積算From標準計算設定マスタ(drT131, rowT031_設計書_積算)
        ' The base setter runs first, so this copy comes after everything it fills. A DBNull
        ' column is turned into an empty string here, so this path never puts Nothing into the
        ' grid row.
        If drT131.IsM035_M_予備8Null Then
            rowT031_設計書_積算.T031_M035_M_予備7 = ""
        Else
            rowT031_設計書_積算.T031_M035_M_予備7 = drT131.M035_M_予備8
        End If
        ' Kept so the A035, A036 and A042 handlers below can write to this row without a second
        ' lookup.
        active_DatasetRow_T131 = drT131
    End Sub

    Protected Overrides Sub SetT031_設計書_積算Fromユーザー計算設定マスタ(drT231 As DalvoNor.Model.DataSet_User.T231Row, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)
        MyBase.SetT031_設計書_積算Fromユーザー計算設定マスタ(drT231, rowT031_設計書_積算)
        If drT231.IsM035_M_予備8Null Then
            rowT031_設計書_積算.T031_M035_M_予備7 = ""
        Else
            rowT031_設計書_積算.T031_M035_M_予備7 = drT231.M035_M_予備8
        End If
        ' The two PropertyChange_T231 routines below use this row without checking it for Nothing,
        ' so this setter must run before they do.
        active_DatasetRow_U231 = drT231
    End Sub

#End Region


    ''' <summary>
    ''' Takes the first standard-master row of this master (L000) whose 積算No matches, even if
    ''' there are duplicates. When no row matches it returns False and leaves both the active row
    ''' and 積算ID unchanged.
    ''' </summary>
    Protected Overrides Function 積算DatasetChange(arg積算ID As Integer) As Boolean
        ' The query is deferred, so Count and First each run it over T131 again, and CInt(設計書No)
        ' is evaluated for every row scanned.
        Dim drSelect = From dr In _dsHyojun.T131
                       Where dr.L000_設計書No = CInt(設計書No) AndAlso dr.L001_積算No = arg積算ID

        If drSelect.Count > 0 Then
            active_DatasetRow_T131 = drSelect.First
            積算ID = arg積算ID
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' 工事費番号　変更
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_A010_工事費番号(L001 As Integer, セットする文字 As String)
        ' The value goes into a column with a different name on the matched row. When no row
        ' matches, the edit is silently dropped.
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A010_経費近接項目_子設計書基本情報_子設計書番号 = セットする文字
    End Sub

    ''' <summary>
    ''' 工事費名　変更
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_A017_工事費名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A017_予備_子設計書基本情報_工事名称1 = セットする文字
    End Sub

    ''' <summary>
    ''' 損料マスタ　変更
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_A030グループ名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A030_機械運転_明細数量端数処理1_損料 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A035_発注者マスター_階層(セットする文字 As String)
        ' Unlike the handlers keyed by L001, this writes straight to the active row. The
        ' standard-master setter or 積算DatasetChange must have set that row first.
        active_DatasetRow_T131.A035_A_予備2 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A036_発注者マスター(セットする文字 As String)
        active_DatasetRow_T131.A036_A_予備3 = セットする文字
    End Sub

    ''' <summary>
    ''' The row of this master (L000) and 積算No L001. Returns Nothing when no row matches, and
    ''' callers then skip the write.
    ''' </summary>
    Private Function getDataSetRow_L000_L001(L001 As Integer) As DataSet_Hyoujyun.T131Row
        ' FirstOrDefault yields Nothing when no row matches. A 設計書No that CInt cannot convert
        ' throws instead.
        Return (From dr In _dsHyojun.T131
                Where dr.L000_設計書No = CInt(設計書No) AndAlso dr.L001_積算No = L001).FirstOrDefault
    End Function

    ''' <summary>
    ''' 単価パターン名新規　変更
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_A015_単価パターン名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A015_予備_子設計書基本情報_事業者名 = セットする文字
    End Sub

    ''' <summary>
    ''' 単価パターン日付　変更
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_M900_単価パターン_更新日(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        ' This writes the same M900_M_予備9 column as the 計算設定マスター date handler below, so whichever
        ' date change comes last is what the row keeps.
        If dr IsNot Nothing Then dr.M900_M_予備9 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A042_計算設定マスター(L001 As Integer, セットする文字 As String)
        ' The lookup only decides whether to write. The value is stored on the active row, not on
        ' the row that was looked up.
        If getDataSetRow_L000_L001(L001) IsNot Nothing Then active_DatasetRow_T131.A042_A_予備9 = セットする文字
    End Sub

    ''' <summary>
    ''' 計算設定マスター日付　変更
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_M900_計算設定マスター_更新日(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.M900_M_予備9 = セットする文字
    End Sub

    ''' <summary>
    ''' Copies the grid row's 予備7 into the active user row's M035_M_予備8 and reruns
    ''' PropertyChange_T231_計算設定データ when the stored value changes. For example, grid "B" over stored
    ''' "A" writes "B" and recalculates, while grid "A" over "A" does nothing. A blank grid value
    ''' clears a non-blank stored value. A blank grid value always triggers the recalculation, even
    ''' when nothing was stored.
    ''' </summary>
    Protected Sub PropertyChange_T231_M035_予備(activeRow As Row_T031_設計書_積算)
        Try
            If String.IsNullOrWhiteSpace(activeRow.T031_M035_M_予備7) Then
                'CASE 1
                If Not active_DatasetRow_U231.IsM035_M_予備8Null AndAlso Not String.IsNullOrWhiteSpace(active_DatasetRow_U231.M035_M_予備8) Then
                    active_DatasetRow_U231.M035_M_予備8 = ""
                End If
                PropertyChange_T231_計算設定データ(activeRow)
            Else
                'CASE 2
                If active_DatasetRow_U231.IsM035_M_予備8Null Then
                    active_DatasetRow_U231.M035_M_予備8 = activeRow.T031_M035_M_予備7
                    PropertyChange_T231_計算設定データ(activeRow)

                    'CASE 3
                Else
                    If active_DatasetRow_U231.M035_M_予備8 <> activeRow.T031_M035_M_予備7 Then
                        active_DatasetRow_U231.M035_M_予備8 = activeRow.T031_M035_M_予備7
                        PropertyChange_T231_計算設定データ(activeRow)
                    Else
                        'なにもしない
                    End If
                End If
            End If
        Catch ex As Exception
            ' Rethrows with the original stack, so callers see the same exception they would see
            ' without the Try.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Works like the routine above, except that when the stored value already matches, it calls
    ''' the WithCheck handler instead of writing. A match means equal strings, or a blank grid value
    ''' over a null or blank stored value. The blank-grid branch always ends with the plain handler
    ''' too, so a blank-over-blank edit runs both handlers. Grid "" over stored "X" clears "X" and
    ''' runs only the plain handler.
    ''' </summary>
    Protected Sub PropertyChange_T231_M035_予備WithCheck(activeRow As Row_T031_設計書_積算)
        Try
            If String.IsNullOrWhiteSpace(activeRow.T031_M035_M_予備7) Then
                'CASE 1
                If active_DatasetRow_U231.IsM035_M_予備8Null Then
                    PropertyChange_T231_計算設定データWithCheck(activeRow)
                Else
                    If String.IsNullOrWhiteSpace(active_DatasetRow_U231.M035_M_予備8) Then
                        PropertyChange_T231_計算設定データWithCheck(activeRow)
                    Else
                        active_DatasetRow_U231.M035_M_予備8 = ""
                    End If
                End If
                PropertyChange_T231_計算設定データ(activeRow)
            Else
                'CASE 2
                If active_DatasetRow_U231.IsM035_M_予備8Null Then
                    active_DatasetRow_U231.M035_M_予備8 = activeRow.T031_M035_M_予備7
                    PropertyChange_T231_計算設定データ(activeRow)
                Else
                    'CASE 3
                    If active_DatasetRow_U231.M035_M_予備8 = activeRow.T031_M035_M_予備7 Then
                        ' Nothing is written here because the stored value is already equal, so
                        ' only the checking variant runs.
                        PropertyChange_T231_計算設定データWithCheck(activeRow)
                    Else
                        active_DatasetRow_U231.M035_M_予備8 = activeRow.T031_M035_M_予備7
                        PropertyChange_T231_計算設定データ(activeRow)
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
