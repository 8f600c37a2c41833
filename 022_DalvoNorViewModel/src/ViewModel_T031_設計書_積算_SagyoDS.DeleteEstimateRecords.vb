' Runs a delete, for the current 設計書No and a given target 積算No, on six tables: U031, U040, U041,
' U042 and U043, then U000. Each table's rows are first looked up in the in-memory dataset
' _dsSagyo. A table is passed to its _dm_Sagyo delete call only when matching rows are found
' there. The method returns True once all six are processed, and False if any step throws.
Option Strict Off
Option Explicit On
Imports SK = FenleTra
Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_SagyoDS : Inherits ViewModel_T031_設計書_積算

#Region "   T000 工事案件"

''' <summary>
''' 設計書No is not a parameter; the value comes from the instance.
''' </summary>
Friend Overrides Function delete_積算_複数設計書レコード(コピー先積算No As Integer) As Boolean
    ''--------------------------------------------------------------------------------
    ''       コピー先積算No　削除
    ''--------------------------------------------------------------------------------
    Try
        ''-------------------- u031L000_L001    05
        With From c In _dsSagyo.U031 Where c.L000_設計書No = 設計書No AndAlso c.L001_積算No = コピー先積算No _
            Select c.L000_設計書No, c.L001_積算No _
            Group By L000_設計書No, L001_積算No Into g = Group
            ' Both keys are fixed by the filter, so there is at most one group. For example, five
            ' U031 rows with 積算No 3 become one group, and the list passed is {3}.
            If .Count > 0 Then
                ' A table with no loaded rows for this key gets no delete call, even if the
                ' database holds such rows.
                Me._dm_Sagyo.ADO_DELETE_U031_L000_L001_IN(設計書No, .Select(Function(c) c.L001_積算No).ToList)
            End If
        End With
        ''-------------------- u040L000_L001    12
        With From c In _dsSagyo.U040 Where c.L000_設計書No = 設計書No AndAlso c.L001_積算No = コピー先積算No _
            Select c.L000_設計書No, c.L001_積算No _
            Group By L000_設計書No, L001_積算No Into g = Group
            If .Count > 0 Then
                Me._dm_Sagyo.ADO_DELETE_U040_L000_L001_IN(設計書No, .Select(Function(c) c.L001_積算No).ToList)
            End If
        End With
        ''-------------------- u041L000_L001    13
        With From c In _dsSagyo.U041 Where c.L000_設計書No = 設計書No AndAlso c.L001_積算No = コピー先積算No _
            Select c.L000_設計書No, c.L001_積算No _
            Group By L000_設計書No, L001_積算No Into g = Group
            If .Count > 0 Then
                Me._dm_Sagyo.ADO_DELETE_U041_L000_L001_IN(設計書No, .Select(Function(c) c.L001_積算No).ToList)
            End If
        End With
        ''-------------------- u042L000_L001    14
        With From c In _dsSagyo.U042 Where c.L000_設計書No = 設計書No AndAlso c.L001_積算No = コピー先積算No _
            Select c.L000_設計書No, c.L001_積算No _
            Group By L000_設計書No, L001_積算No Into g = Group
            If .Count > 0 Then
                Me._dm_Sagyo.ADO_DELETE_U042_L000_L001_IN(設計書No, .Select(Function(c) c.L001_積算No).ToList)
            End If
        End With
        ''-------------------- u043L000_L001    15
        With From c In _dsSagyo.U043 Where c.L000_設計書No = 設計書No AndAlso c.L001_積算No = コピー先積算No _
            Select c.L000_設計書No, c.L001_積算No _
            Group By L000_設計書No, L001_積算No Into g = Group
            If .Count > 0 Then
                Me._dm_Sagyo.ADO_DELETE_U043_L000_L001_IN(設計書No, .Select(Function(c) c.L001_積算No).ToList)
            End If
        End With
        ''-------------------- u000L000_L001    01
        With From c In _dsSagyo.U000 Where c.L000_設計書No = 設計書No AndAlso c.L001_設計書階層積算No = コピー先積算No _
            Select c.L000_設計書No, c.L001_設計書階層積算No _
            Group By L000_設計書No, L001_設計書階層積算No Into g = Group
            ' U000 matches on L001_設計書階層積算No instead of L001_積算No, and it is handled after the
            ' other five tables.
            If .Count > 0 Then
                Me._dm_Sagyo.ADO_DELETE_U000_L000_L001_IN(設計書No, .Select(Function(c) c.L001_設計書階層積算No).ToList)
            End If
        End With
        ' This line is reached only when none of the six lookups or delete calls threw.
        Return True

    Catch ex As Exception
        ' An exception here skips the tables not yet reached. It is logged as a warning
        ' and reported to the caller by returning False.
        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        Return False
    End Try

End Function

#End Region


#Region "↓　生成ViewModel"

#End Region

End Class
