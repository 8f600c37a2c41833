' Finds the highest int001 value in t_0010 for the form's user under its tool and under tool + 10,
' returns it through lngMID, and reports success as the Boolean result.
Partial Module E000B

#Region "E000 Common"
    'Max MID code
    Public Function E000MID(ByRef frm As Object, ByRef lngMID As Integer) As Boolean
        Dim ADODB_R As New ADODB_Processing.Recordset()
        Dim rs(1) As ADODB.Recordset
        lngMID = 0
        'MID in table t_0010
        Dim s As String = "SELECT int001 FROM t_0010 WHERE tin000 = " & frm.intTool & " AND int000 = " & frm.lngUID & " ORDER BY int001"
        If ADODB_R.Open(My.Settings.ADODB_ConnectionClass, rs(0), s, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                ' Rows are sorted ascending by int001, so the last row holds the maximum; an empty
                ' result leaves lngMID at 0.
                If ADODB_R.MoveLast(rs(0)) Then
                    lngMID = rs(0).Fields("int001").Value
                End If
            Catch ex As Exception
                GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Finally closes the recordset even when the Catch returns False, so rs(0) can be
                ' reopened for the second query.
                ADODB_R.Close(rs(0))
            End Try
        Else
            GlobB.Log(2, ADODB_R.Exception, EventLogEntryType.Warning)
            Return False
        End If
        'MID in table t_0010 for tool + 10
        s = "SELECT int001 FROM t_0010 WHERE tin000 = " & frm.intTool + 10 & " AND int000 = " & frm.lngUID & " ORDER BY int001"
        If ADODB_R.Open(My.Settings.ADODB_ConnectionClass, rs(0), s, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If ADODB_R.MoveLast(rs(0)) Then
                    ' Keeps the larger of the two maxima, e.g. 5 under the tool and 8 under tool +
                    ' 10 gives 8.
                    If rs(0).Fields("int001").Value > lngMID Then
                        lngMID = rs(0).Fields("int001").Value
                    End If
                End If
            Catch ex As Exception
                GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ADODB_R.Close(rs(0))
            End Try
        Else
            GlobB.Log(4, ADODB_R.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' Returns True even when both queries return no rows, with lngMID still 0.
        Return True
    End Function

#End Region

End Module
