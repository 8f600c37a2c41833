' Edits rows of the shared _dsSagyo dataset for the current 設計書No. One method writes a cost name
' into a U040 row for a multi-design-document entry, loading U040 first when needed. The other
' resets completion flags on U031 rows tied to a 積算No. Both log errors to the event log and the
' file log, then return False.
Option Strict Off
Option Explicit On
Imports FenleTra.Common.DalviLin
Imports FenleTra.Common
Imports FenleTra.Entity
Imports FenleTra.WPF

Imports System.Runtime.CompilerServices
Imports FenleTra.WPF.ViewModelBase_SK
Imports  DalvoNor.Model


Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
    Inherits ViewModel_T031_設計書_積算


    Public Overrides Function update_複数設計書レコード(更新_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Try
            ' U040 is loaded only when no live row above level 10 exists for this 積算ID, so rows
            ' already in memory are not reloaded.
            If (From c In _dsSagyo.U040 Where c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 積算ID AndAlso c.L002_階層ID > 10).Count < 1 Then
                If Not _dm_Sagyo.U040_FillBy_L000(_dsSagyo, 設計書No, False) Then
                    Return False
                End If
            End If

            ' The target row is at level 10 plus the entry number. For example, entry 2 gives 階層ID
            ' 12, under 積算No 0.
            Dim row As DataSet_Sagyo.U040Row = (From c In _dsSagyo.U040 Where c.RowState <> DataRowState.Deleted AndAlso (c.L000_設計書No = 設計書No AndAlso c.L001_積算No = 0) AndAlso c.L002_階層ID = 10 + 更新_複数設計書No).FirstOrDefault


            If row IsNot Nothing Then
                Dim ss As New ObraNex.DalviLin
                ' PrmSet writes 名称_編集 into the key=value text in M900_M_予備2.
                row.M900_M_予備2 = ss.PrmSet(row.M900_M_予備2, "名称_編集=" & row複数設計書.工事費名)
            End If
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' There is no Return here, so the function ends and returns its default value, False.
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function


    Public Overrides Function Update_再計算フラグ(更新対象積算No As Integer) As Boolean

        Try
            Dim currentU031 = (From c In _dsSagyo.U031 Where c.L000_設計書No = 設計書No And c.L001_積算No = 更新対象積算No).FirstOrDefault
            If currentU031 IsNot Nothing Then
                currentU031.I051_再計算完了 = -1
                currentU031.L030_階層数量集計完了 = 0
                If currentU031.I000_経費計算_計算完了 = 1 Then currentU031.I000_経費計算_計算完了 = -1
            End If

            ' The related rows sit at fixed offsets. For example, target 5 gives 30005, 40005, and
            ' so on up to 80005.
            Dim tgtSagyos As New List(Of Integer) From {30000, 40000, 50000, 60000, 70000, 80000}

            For Each aSagyoid In tgtSagyos
                Dim aSagyoNo = aSagyoid + 更新対象積算No
                Dim aU031 = (From c In _dsSagyo.U031 Where c.L000_設計書No = 設計書No And c.L001_積算No = aSagyoNo).FirstOrDefault
                If aU031 IsNot Nothing Then
                    If aU031.I000_経費計算_計算完了 = 1 Then aU031.I000_経費計算_計算完了 = -1
                End If
            Next

            ' Rows from 130000 to 139999 map back by subtracting 30000 and adding the target. For
            ' example, 130001 with target 5 gives 100006.
            For Each aU031 As DataSet_Sagyo.U031Row In (From c As DataSet_Sagyo.U031Row In _dsSagyo.U031 Where c.L000_設計書No = 設計書No And Not (130000 > c.L001_積算No) And c.L001_積算No < 140000)
                Dim aSagyoNo = aU031.L001_積算No - 30000 + 更新対象積算No
                Dim aU031b = (From c In _dsSagyo.U031 Where c.L000_設計書No = 設計書No And c.L001_積算No = aSagyoNo).FirstOrDefault
                If aU031b IsNot Nothing Then
                    If aU031b.I000_経費計算_計算完了 = 1 Then aU031b.I000_経費計算_計算完了 = -1
                End If
            Next

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

End Class
