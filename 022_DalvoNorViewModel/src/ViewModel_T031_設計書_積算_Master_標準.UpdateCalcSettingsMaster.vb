' Keeps the M035 reserve field 予備8 of the active T131 settings row in step with the 予備7 value on
' an estimate row, then triggers the settings-data update. The HyoujyunUser flag picks the route:
' "0" uses the T031/T131 methods, and any other value uses the T231/U231 ones. The overload taking
' a master row reads that row's own flag and calls the WithCheck variants. The overload taking an
' estimate row reads _active計算設定マスタ and calls the plain variants. Both sync methods read
' active_DatasetRow_T131 directly, so that row must be set before they run.
Option Strict Off
Option Explicit On

Imports DalvoNor.Model
Imports FenleTra.Common
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Controls


Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算
    Implements INotifyPropertyChanged

#Region "計算設定　プロパティー"


    ''' <summary>
    ''' The route follows the flag on the passed master row, even when that row differs from
    ''' _active計算設定マスタ.
    ''' </summary>
    Public Sub UpDate計算設定マスタ(rowMaster As Row_KeisanSetteiMaster)
        Dim activeRow = rowMaster.Row_T031_設計書_積算

        If rowMaster.HyoujyunUser = "0" Then

            PropertyChange_T031_M035_予備WithCheck(activeRow)

        Else
            PropertyChange_T231_M035_予備WithCheck(activeRow)

        End If
    End Sub

    Public Sub UpDate計算設定マスタ(activeRow As Row_T031_設計書_積算)
        If _active計算設定マスタ.HyoujyunUser = "0" Then

            PropertyChange_T031_M035_予備(activeRow)

        Else
            PropertyChange_T231_M035_予備(activeRow)

        End If

    End Sub
    ''' <summary>
    ''' 計算設定データに変更格納されてるかどうか？
    ''' </summary>
    ''' <returns></returns>
    Public Function IsChangedRow() As Boolean
        ' Uses the same flag as the second UpDate overload to pick which dataset row to test. A
        ' missing row counts as unchanged and gives False, while any state other than Unchanged,
        ' such as Added, Modified or Deleted, gives True.
        If _active計算設定マスタ.HyoujyunUser = "0" Then
            If active_DatasetRow_T131 Is Nothing Then
                Return False
            Else
                Return CBool(active_DatasetRow_T131.RowState <> DataRowState.Unchanged)
            End If
        Else
            If active_DatasetRow_U231 Is Nothing Then
                Return False
            Else
                Return CBool(active_DatasetRow_U231.RowState <> DataRowState.Unchanged)
            End If
        End If
    End Function
    Protected Overrides Sub PropertyChange_T031_M035_予備(activeRow As Row_T031_設計書_積算)
        Try

            ' A blank or whitespace 予備7 means no item name is set. A non-empty 予備8 is then cleared
            ' to "", a Null one stays Null, and the settings update still runs.
            If String.IsNullOrWhiteSpace((activeRow.T031_M035_M_予備7)) Then

                'アイテム名が設定されてないのでデータ削除

                If active_DatasetRow_T131.IsM035_M_予備8Null() = False AndAlso String.IsNullOrWhiteSpace(active_DatasetRow_T131.M035_M_予備8) = False Then
                    ''計算設定の内容は削除
                    active_DatasetRow_T131.M035_M_予備8 = ""
                End If

                PropertyChange_T031_計算設定データ(activeRow)


            ElseIf active_DatasetRow_T131.IsM035_M_予備8Null() Then

                active_DatasetRow_T131.M035_M_予備8 = activeRow.T031_M035_M_予備7
                PropertyChange_T031_計算設定データ(activeRow)

            ElseIf active_DatasetRow_T131.M035_M_予備8 <> activeRow.T031_M035_M_予備7 Then
                active_DatasetRow_T131.M035_M_予備8 = activeRow.T031_M035_M_予備7
                PropertyChange_T031_計算設定データ(activeRow)
            End If


        Catch ex As Exception
            Throw
        End Try

    End Sub


    Protected Sub PropertyChange_T031_M035_予備WithCheck(activeRow As Row_T031_設計書_積算)
        Try

            ' When 予備7 is blank and 予備8 is Null or blank, the WithCheck update runs and then the
            ' plain update below also runs. When 予備8 is non-blank, it is only cleared before the
            ' plain update.
            If String.IsNullOrWhiteSpace((activeRow.T031_M035_M_予備7)) Then

                'アイテム名が設定されてないのでデータ削除

                If active_DatasetRow_T131.IsM035_M_予備8Null() Then
                    PropertyChange_T031_計算設定データWithCheck(activeRow)

                ElseIf String.IsNullOrWhiteSpace(active_DatasetRow_T131.M035_M_予備8) Then
                    PropertyChange_T031_計算設定データWithCheck(activeRow)

                Else
                    'テーブルから削除
                    active_DatasetRow_T131.M035_M_予備8 = ""
                End If

                PropertyChange_T031_計算設定データ(activeRow)

            ElseIf active_DatasetRow_T131.IsM035_M_予備8Null() Then

                active_DatasetRow_T131.M035_M_予備8 = activeRow.T031_M035_M_予備7

                PropertyChange_T031_計算設定データ(activeRow)

            ElseIf active_DatasetRow_T131.M035_M_予備8 = activeRow.T031_M035_M_予備7 Then
                PropertyChange_T031_計算設定データWithCheck(activeRow)
            Else
                active_DatasetRow_T131.M035_M_予備8 = activeRow.T031_M035_M_予備7
                PropertyChange_T031_計算設定データ(activeRow)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region
End Class
