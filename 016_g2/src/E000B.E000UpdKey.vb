' Copies one row of table t_0020 onto another row of the same table that already exists. Rows are
' keyed by tin000 (a base value plus an offset) and by int000. The function opens the target row
' for editing, then opens the source row read-only. It copies every field across, restores the
' target's keys, stamps two values from the form and saves. Each failure is logged with its own
' code and returns False.
Imports ADODB

Partial Module E000B


#Region "SUBROUTINES"
#Region "Functions"
  Function E000UpdKey(ByRef frm As E000F, ByRef bytFromID As Byte, ByRef bytToID As Byte, Optional ByRef tin000 As Byte = 0, Optional ByRef int000 As Integer = -1) As Boolean
    '---------------------------------------
    'Accéder à E000
    '///////////////////////////////////////
    Dim objRecs_V2 As New ADODB_Processing.Recordset
    Dim ADODB_Recordset(2) As Recordset
    Dim objFld As Field
    Dim strSql As String

    ' When int000 is passed, the target key uses the caller's tin000 as its base; otherwise it
    ' uses the form's intTool and lngUID. Example: intTool 10 and bytToID 2 give tin000 12.
    If int000 <> -1 Then
      strSql = SQL_SELECT_FROM("t_0020") & " WHERE tin000 = " & tin000 + bytToID & " AND int000 = " & int000
    Else
      strSql = SQL_SELECT_FROM("t_0020") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID
    End If
    ' The target row is only opened for editing, with a dynamic optimistic cursor, and never
    ' added, so a missing row ends at code 5.
    If objRecs_V2.Open(My.Settings.ADODB_ConnectionClass, ADODB_Recordset(0), strSql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
      Try
        If ADODB_Recordset(0).BOF = False And ADODB_Recordset(0).EOF = False Then
          ' The source key always comes from the form, even when the caller passed its own tin000
          ' and int000.
          strSql = SQL_SELECT_FROM("t_0020") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID
          If objRecs_V2.Open(My.Settings.ADODB_ConnectionClass, ADODB_Recordset(1), strSql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
            Try
              '------------------------------------------------------------
              'Préparation  du recordset situation prêt
              '------------------------------------------------------------
              If ADODB_Recordset(1).BOF = False And ADODB_Recordset(1).EOF = False Then
                ' Copying every field also overwrites the target's key columns with the source's
                ' values, which is why the keys are written back just after.
                For Each objFld In ADODB_Recordset(1).Fields
                  ADODB_Recordset(0).Fields(objFld.Name).Value = ADODB_Recordset(1).Fields(objFld.Name).Value
                Next
                If int000 <> -1 Then
                  ADODB_Recordset(0).Fields("tin000").Value = tin000 + bytToID
                  ADODB_Recordset(0).Fields("int000").Value = int000
                Else
                  ' Without an explicit int000, the copied int000 already equals frm.lngUID, so
                  ' only tin000 needs restoring.
                  ADODB_Recordset(0).Fields("tin000").Value = frm.intTool + bytToID
                End If
                ' sin002 takes the Tag of the tab currently selected in the form's first VSIT
                ' control.
                ADODB_Recordset(0).Fields("sin002").Value = frm.VSIT(0).TabPages(frm.VSIT(0).SelectedIndex).Tag
                ADODB_Recordset(0).Fields("tin010").Value = frm.intDisp
                '------------------------------------------------------------
                If objRecs_V2.Update(ADODB_Recordset(0)) = False Then
                  ' Pending edits are cancelled before returning, so the failed changes are not
                  ' kept on the open recordset.
                  Log(1, objRecs_V2.Exception, EventLogEntryType.Warning) : objRecs_V2.CancelUpdate(ADODB_Recordset(0)) : Return False
                End If
                '------------------------------------------------------------
              Else
                Log(2, objRecs_V2.Exception, EventLogEntryType.Warning) : Return False
              End If
            Catch ex As Exception
              Log(3, ex.Message, EventLogEntryType.Error) : Return False
            Finally
              ' Both Finally blocks close their recordset even on an early Return, the source
              ' before the target.
              objRecs_V2.Close(ADODB_Recordset(1))
            End Try
          Else
            Log(4, objRecs_V2.Exception, EventLogEntryType.Warning) : Return False
          End If
          '------------------------------------------------------------
        Else
          Log(5, "", EventLogEntryType.Warning) : Return False
        End If
      Catch ex As Exception
        Log(6, ex.Message, EventLogEntryType.Error) : Return False
      Finally
        objRecs_V2.Close(ADODB_Recordset(0))
      End Try
    Else
      Log(7, objRecs_V2.Exception, EventLogEntryType.Warning) : Return False
    End If
    Return True
  End Function
#End Region
#End Region

End Module
