' Reads one user's stored values for a tool, identified by lngUID and by intTool + 20, from four
' tables into numeric fields on the form, then reads two grid dimensions. Each query is run
' through the wrapper R in the single recordset slot Rs(0), and that slot is closed before the
' next query opens it. If any open fails or throws, the function logs a distinct code and returns
' False at once. Fields that would have been set later keep their earlier values. True is returned
' only after all twelve queries succeed.
Imports VB = Microsoft.VisualBasic
Imports ADODB

Partial Module F100B

  Public Function F100GetHen(ByRef frm As F100F) As Boolean

    Dim R = New ADODB_Processing.Recordset
    Dim Rs(0) As ADODB.Recordset
    Dim i As Short
    Dim strF As String

    ' This is a floor. Because the query sorts by int001, MoveLast lands on the largest int001.
    ' That value replaces the default only when it exceeds 10000, so a stored maximum of 9500
    ' leaves 10000 and 12345 gives 12345.
    frm.lng1001 = 10000
    ' ------------------------------------------------------- Main-ItemNo begin

    strF = SQL_SELECT_FROM("t_0101") & _
           " WHERE tin000 = " & frm.intTool + 20 & _
           " AND int000 = " & frm.lngUID & _
           " ORDER BY int001"
    ' R.Open reports failure by returning False instead of throwing. The reason is then read from
    ' R.Exception and logged as a warning.
    If R.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strF, _
              CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly) Then
      Try
        ' When MoveLast returns False, the default 10000 stands.
        If R.MoveLast(Rs(0)) Then
          If Rs(0).Fields("int001").Value > 10000 Then
            ' The value is converted through a string to Integer. The three loops below assign
            ' int001 without any conversion.
            frm.lng1001 = CInt(CStr(Rs(0).Fields("int001").Value))
          End If
        End If

      Catch ex As Exception
        GlobB.Log(1, ex.Message, 1)
        F100GetHen = False
        Exit Function
      Finally
        ' Finally also runs on the Catch's Exit Function path, so Rs(0) is always closed before
        ' the function returns.
        R.Close(Rs(0))
      End Try
    Else
      GlobB.Log(2, R.Exception, EventLogEntryType.Warning)
      F100GetHen = False
      Exit Function
    End If
    ' ------------------------------------------------------- Main-ItemNo end

    frm.lng1020 = 0
    frm.lng1021 = 0
    frm.lng1022 = 0

    ' The loop counter doubles as the tin001 filter, and Select Case routes each result to the
    ' matching field. The fields are zeroed before the loop, so a tin001 value with no rows yields
    ' 0, while a found row yields its largest int001.
    For i = 0 To 2

      strF = SQL_SELECT_FROM("t_0102") & _
             " WHERE tin000 = " & frm.intTool + 20 & _
             " AND int000 = " & frm.lngUID & _
             " AND tin001 = " & i & _
             " ORDER BY int001"
      If R.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strF, _
                CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly) Then
        Try
          If R.MoveLast(Rs(0)) Then
            Select Case i
              Case 0
                frm.lng1020 = Rs(0).Fields("int001").Value
              Case 1
                frm.lng1021 = Rs(0).Fields("int001").Value
              Case 2
                frm.lng1022 = Rs(0).Fields("int001").Value
            End Select
          End If

        Catch ex As Exception
          GlobB.Log(3, ex.Message, 1)
          F100GetHen = False
          Exit Function
        Finally
          R.Close(Rs(0))
        End Try
      Else
        GlobB.Log(4, R.Exception, EventLogEntryType.Warning)
        F100GetHen = False
        Exit Function
      End If
    Next i

    ' These fields are reset first so a category without rows reads as 0 and not as a value left
    ' from an earlier call.
    frm.lng1030 = 0
    frm.lng1031 = 0
    frm.lng1032 = 0

    ' This loop follows the same pattern for t_0103, filling lng1030 to lng1032 from tin001 values
    ' 0 to 2.
    For i = 0 To 2

      strF = SQL_SELECT_FROM("t_0103") & _
             " WHERE tin000 = " & frm.intTool + 20 & _
             " AND int000 = " & frm.lngUID & _
             " AND tin001 = " & i & _
             " ORDER BY int001"
      If R.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strF, _
                CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly) Then
        Try
          If R.MoveLast(Rs(0)) Then
            Select Case i
              Case 0
                frm.lng1030 = Rs(0).Fields("int001").Value
              Case 1
                frm.lng1031 = Rs(0).Fields("int001").Value
              Case 2
                frm.lng1032 = Rs(0).Fields("int001").Value
            End Select
          End If

        Catch ex As Exception
          GlobB.Log(5, ex.Message, 1)
          F100GetHen = False
          Exit Function
        Finally
          R.Close(Rs(0))
        End Try
      Else
        GlobB.Log(6, R.Exception, EventLogEntryType.Warning)
        F100GetHen = False
        Exit Function
      End If
    Next i

    frm.lng1040 = 0
    frm.lng1041 = 0
    frm.lng1042 = 0

    ' This loop follows the same pattern for t_0104, filling lng1040 to lng1042.
    For i = 0 To 2

      strF = SQL_SELECT_FROM("t_0104") & _
             " WHERE tin000 = " & frm.intTool + 20 & _
             " AND int000 = " & frm.lngUID & _
             " AND tin001 = " & i & _
             " ORDER BY int001"
      If R.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strF, _
                CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly) Then
        Try
          If R.MoveLast(Rs(0)) Then
            Select Case i
              Case 0
                frm.lng1040 = Rs(0).Fields("int001").Value
              Case 1
                frm.lng1041 = Rs(0).Fields("int001").Value
              Case 2
                frm.lng1042 = Rs(0).Fields("int001").Value
            End Select
          End If

        Catch ex As Exception
          GlobB.Log(7, ex.Message, 1)
          F100GetHen = False
          Exit Function
        Finally
          R.Close(Rs(0))
        End Try
      Else
        GlobB.Log(8, R.Exception, EventLogEntryType.Warning)
        F100GetHen = False
        Exit Function
      End If
    Next i

    ' These defaults from application settings stay in place when the matching row below is
    ' absent.
    frm.sngRow = My.Settings.F100F_Net_Height
    frm.sngCol = My.Settings.F100F_Net_Width

    ' The row with int001 = -1 and tin001 = 0 supplies sngRow from rea010. The next query uses
    ' tin001 = 1 for sngCol.
    strF = SQL_SELECT_FROM("t_0101") & _
           " WHERE tin000 = " & frm.intTool + 20 & _
           " AND int000 = " & frm.lngUID & _
           " AND tin001 = 0 AND int001 = -1"
    ' A forward-only cursor suffices because only the first row is read. An empty result is
    ' detected by the BOF/EOF test, not by a move.
    If R.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strF, _
              CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly) Then
      Try
        If Not Rs(0).BOF And Not Rs(0).EOF Then
          frm.sngRow = Rs(0).Fields("rea010").Value
        End If

      Catch ex As Exception
        GlobB.Log(9, ex.Message, 1)
        F100GetHen = False
        Exit Function
      Finally
        R.Close(Rs(0))
      End Try
    Else
      GlobB.Log(10, R.Exception, EventLogEntryType.Warning)
      F100GetHen = False
      Exit Function
    End If

    strF = SQL_SELECT_FROM("t_0101") & _
           " WHERE tin000 = " & frm.intTool + 20 & _
           " AND int000 = " & frm.lngUID & _
           " AND tin001 = 1 AND int001 = -1"
    If R.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strF, _
              CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly) Then
      Try
        If Not Rs(0).BOF And Not Rs(0).EOF Then
          frm.sngCol = Rs(0).Fields("rea010").Value
        End If

      Catch ex As Exception
        GlobB.Log(11, ex.Message, 1)
        F100GetHen = False
        Exit Function
      Finally
        R.Close(Rs(0))
      End Try
    Else
      GlobB.Log(12, R.Exception, EventLogEntryType.Warning)
      F100GetHen = False
      Exit Function
    End If

    ' This point is reached only if no query failed.
    Return True

  End Function

End Module
