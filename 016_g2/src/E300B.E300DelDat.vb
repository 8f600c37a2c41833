' Deletes one record's rows from two numbered tables, stopping and logging at the first failed
' delete.
Option Strict Off
Option Explicit On
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Partial Module E300B
	
	Function E300DelDat(ByVal frm As Object, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
		Dim cnt As New ADODB_Processing.Command
		Dim intTbl As Integer
		Dim i As Integer
        For i = 1 To 2
            ' Choose yields 40 on the first pass and 45 on the second, giving t_0040 then t_0045.
            intTbl = Choose(i, 40, 45)
            cnt.CommandType = CommandTypeEnum.adCmdText
            cnt.CommandText = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & " AND tin001 = " & bytKub & " AND int001 = " & lngRec
            If cnt.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
            Else
                ' A failure on t_0040 returns False before t_0045 is tried, while earlier deletes
                ' remain applied.
                GlobB.Log(1, cnt.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next i
        Return True
	End Function
End Module
