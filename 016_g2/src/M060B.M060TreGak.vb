' Stores a state value for the current form item in table t_2069 as an upsert: it looks up the row
' keyed by this computer's name, the form's bytKub and lngRec, and a number taken from strKey,
' then updates that row if found or inserts it otherwise. For sin011 values 0 and 1 the number is
' the row key and sin011 is stored. For 2, the number goes into int010 of the row whose int001 is
' 0. Other values change nothing. Each failure point logs its own numeric code.
Imports ADODB
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic

Partial Module M060B

  '-------------------------------------------------------------------------------------------------- M060TreGak
  Public Sub M060TreGak(ByRef frm As M060F, ByRef strKey As String, ByRef sin011 As Short)

    Dim dtbAdo As New ADODB_Processing.Recordset
    Dim bytKub As Byte
    Dim lngRec As Integer
    Dim adoRs(1) As ADODB.Recordset
    Dim strSQL As String
    Dim strTable2060 As String = "t_2060"
    Dim strTable2069 As String = "t_2069"

    ' The key values are read from the form once, so every branch builds the same row key.
    bytKub = frm.bytKub
    lngRec = frm.lngRec

    Select Case sin011
      Case 0
        ' The first character of strKey is dropped, so "K123" gives int001 = 123. MachineName
        ' gives each workstation its own rows.
        strSQL = ModuB.SQL_SELECT_FROM(strTable2069) & " WHERE vch000 = '" & System.Environment.MachineName & "' AND tin000 = " & bytKub & " AND int000 = " & lngRec &
                           " AND int001 = " & VB.Mid(strKey, 2)

        ' If the open fails, nothing is written and only code 5 is logged.
        If dtbAdo.Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strSQL, 2, 3) Then
          Try
            ' BOF and EOF both being false means a matching row exists, so it is edited in place
            ' rather than inserted a second time.
            If (Not adoRs(1).BOF And Not adoRs(1).EOF) Then
              adoRs(1).Fields("sin011").Value = sin011
              If Not dtbAdo.Update(adoRs(1)) Then
                GlobB.Log(1, dtbAdo.Exception, EventLogEntryType.Warning)
                ' CancelUpdate discards the rejected edit before the Finally block closes the
                ' recordset.
                dtbAdo.CancelUpdate(adoRs(1))
              End If
            Else
              ' When no row exists, a new one is added with every key column set. CInt throws on
              ' non-numeric key text, and the Catch below logs that as code 4.
              If (dtbAdo.AddNew(adoRs(1))) Then
                adoRs(1).Fields("vch000").Value = System.Environment.MachineName
                adoRs(1).Fields("tin000").Value = bytKub
                adoRs(1).Fields("int000").Value = lngRec
                adoRs(1).Fields("int001").Value = CInt(VB.Mid(strKey, 2))
                adoRs(1).Fields("sin011").Value = sin011

                If Not dtbAdo.Update(adoRs(1)) Then
                  GlobB.Log(2, dtbAdo.Exception, EventLogEntryType.Warning)
                  dtbAdo.CancelUpdate(adoRs(1))
                End If
              Else
                GlobB.Log(3, dtbAdo.Exception, EventLogEntryType.Warning)
              End If
            End If
          Catch ex As Exception
            GlobB.Log(4, ex.Message, EventLogEntryType.Error)
          Finally
            ' Close runs whether the write succeeded, failed or threw.
            dtbAdo.Close(adoRs(1))
          End Try
        Else
          GlobB.Log(5, dtbAdo.Exception, EventLogEntryType.Warning)
        End If
      ' This branch does the same work as case 0 but logs codes 6 to 10.
      Case 1
        strSQL = ModuB.SQL_SELECT_FROM(strTable2069) & " WHERE vch000 = '" & System.Environment.MachineName & "' AND tin000 = " & bytKub & " AND int000 = " & lngRec &
                           " AND int001 = " & VB.Mid(strKey, 2)

        If dtbAdo.Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strSQL, 2, 3) Then
          Try
            If (Not adoRs(1).BOF And Not adoRs(1).EOF) Then
              adoRs(1).Fields("sin011").Value = sin011
              If Not dtbAdo.Update(adoRs(1)) Then
                GlobB.Log(6, dtbAdo.Exception, EventLogEntryType.Warning)
                dtbAdo.CancelUpdate(adoRs(1))
              End If
            Else
              If dtbAdo.AddNew(adoRs(1)) Then
                adoRs(1).Fields("vch000").Value = System.Environment.MachineName
                adoRs(1).Fields("tin000").Value = bytKub
                adoRs(1).Fields("int000").Value = lngRec
                adoRs(1).Fields("int001").Value = CInt(VB.Mid(strKey, 2))
                adoRs(1).Fields("sin011").Value = sin011

                If Not dtbAdo.Update(adoRs(1)) Then
                  GlobB.Log(7, dtbAdo.Exception, EventLogEntryType.Warning)
                  dtbAdo.CancelUpdate(adoRs(1))
                End If
              Else
                GlobB.Log(8, dtbAdo.Exception, EventLogEntryType.Warning)
              End If
            End If
          Catch ex As Exception
            GlobB.Log(9, ex.Message, EventLogEntryType.Error)
          Finally
            dtbAdo.Close(adoRs(1))
          End Try
        Else
          GlobB.Log(10, dtbAdo.Exception, EventLogEntryType.Warning)
        End If
      Case 2
        ' Case 2 always targets the row with int001 = 0, so repeated calls overwrite that same row
        ' with the latest key.
        strSQL = ModuB.SQL_SELECT_FROM(strTable2069) & " WHERE vch000 = '" & System.Environment.MachineName & "' AND tin000 = " & bytKub & " AND int000 = " & lngRec &
                           " AND int001 = 0"

        If dtbAdo.Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strSQL, 2, 3) Then
          Try
            If (Not adoRs(1).BOF And Not adoRs(1).EOF) Then
              ' The key number goes into int010 and sin011 is reset to 0; for example, strKey
              ' "K45" stores 45 in int010.
              adoRs(1).Fields("int010").Value = CInt(VB.Mid(strKey, 2))
              adoRs(1).Fields("sin011").Value = 0
              If Not dtbAdo.Update(adoRs(1)) Then
                GlobB.Log(11, dtbAdo.Exception, EventLogEntryType.Warning)
                dtbAdo.CancelUpdate(adoRs(1))
              End If
            Else
              If dtbAdo.AddNew(adoRs(1)) Then
                adoRs(1).Fields("vch000").Value = System.Environment.MachineName
                adoRs(1).Fields("tin000").Value = bytKub
                adoRs(1).Fields("int000").Value = lngRec
                ' Writing int001 as 0 lets later case-2 calls find this inserted row again.
                adoRs(1).Fields("int001").Value = 0
                adoRs(1).Fields("int010").Value = CInt(VB.Mid(strKey, 2))
                adoRs(1).Fields("sin011").Value = 0

                If Not dtbAdo.Update(adoRs(1)) Then
                  GlobB.Log(12, dtbAdo.Exception, EventLogEntryType.Warning)
                  dtbAdo.CancelUpdate(adoRs(1))
                End If
              Else
                GlobB.Log(13, dtbAdo.Exception, EventLogEntryType.Warning)
              End If
            End If
          Catch ex As Exception
            GlobB.Log(14, ex.Message, EventLogEntryType.Error)
          Finally
            dtbAdo.Close(adoRs(1))
          End Try
        Else
          GlobB.Log(15, dtbAdo.Exception, EventLogEntryType.Warning)
        End If
    End Select
  End Sub

End Module
