' Copies one stored record onto another record of the same owner, then overwrites some of its
' columns with values from the calling form, and returns True on success. The form's name picks
' the table and the key filter. The target row (offset bytToID) is opened as an updatable
' recordset, then the source row (offset bytFromID) is opened read-only. Every source field is
' written into the target, the key and form columns are overwritten, and the shared helper saves
' the row. Each failure is logged and returns False.
Imports g2.ADODB_Processing
Imports ADODB
Imports System.Data.SqlClient


Partial Module O000B

	''' <summary>
	''' frm is late-bound and must expose Name, intTool, lngUID, ImText, Label9 and _ImDate_0, plus
	''' lngMID for J000F; keys are intTool plus an offset, e.g. intTool 100 with bytToID 2 gives
	''' tin000 = 102.
	''' </summary>
	Public Function O000PutKey(ByRef frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
		Dim cmdRecordset As New ADODB_Processing.Recordset

		' Slot 0 holds the target row being updated, slot 1 the source row it is copied from.
		Dim objRecordset(1) As ADODB.Recordset
		Dim objField As ADODB.Field
		Dim strSQL As String = ""

		Dim exN As Exception

        '------------------------------------------------------------------------------------
        'Контроль входных параметров (проверка на доступность БД) - в точке вызова функции
        '------------------------------------------------------------------------------------

        Select Case frm.Name
            Case "J000F"
                ' J000F rows are also filtered by int001 = lngMID, while O000F rows are filtered
                ' only by tin000 and int000.
                strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID

            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID

        End Select

        If cmdRecordset.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' When no target row exists, nothing is written and the function still returns
                ' True.
                If Not objRecordset(0).BOF And Not objRecordset(0).EOF Then

                    Select Case frm.Name
                        Case "J000F"
                            strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + bytFromID & _
                               " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID
                        Case "O000F"
                            strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & frm.intTool + bytFromID & _
                               " AND int000 = " & frm.lngUID
                    End Select


                    ' A forward-only, read-only cursor is enough because the source row is only
                    ' read.
                    If cmdRecordset.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If Not objRecordset(1).BOF And Not objRecordset(1).EOF Then

                                For Each objField In objRecordset(1).Fields

                                    ' This assumes the target has a field for every source field
                                    ' name, and it also copies the source's tin000 into the
                                    ' target.
                                    objRecordset(0).Fields(objField.Name).Value = objRecordset(1).Fields(objField.Name).Value
                                Next

                                ' Restores the target key that the loop overwrote, so the saved
                                ' row keeps tin000 = intTool + bytToID instead of the source key.
                                objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID
                                objRecordset(0).Fields("sin000").Value = frm.ImText(10).Tag
                                objRecordset(0).Fields("vch000").Value = frm.ImText(10).Text

                                objRecordset(0).Fields("sin001").Value = frm.ImText(11).Tag
                                objRecordset(0).Fields("vch010").Value = frm.ImText(0).Text
                                objRecordset(0).Fields("vch011").Value = frm.ImText(1).Text
                                objRecordset(0).Fields("tex010").Value = frm.ImText(2).Text
                                objRecordset(0).Fields("tex011").Value = frm.Label9.Tag

                                objRecordset(0).Fields("vch012").Value = frm.ImText(3).Text
                                objRecordset(0).Fields("dat010").Value = frm._ImDate_0.Value

                                ' On a failed save the pending edits are cancelled before the
                                ' Finally block closes the recordset.
                                If cmdRecordset.Update(objRecordset(0)) Then
                                Else
                                    Log(1, cmdRecordset.Exception, EventLogEntryType.Warning)
                                    cmdRecordset.CancelUpdate(objRecordset(0))
                                    Return False
                                End If
                            Else
                                Log(2, cmdRecordset.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Catch exN
                            Log(3, exN.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' Closes the source recordset on every path, before the outer Finally
                            ' closes the target.
                            cmdRecordset.Close(objRecordset(1))
                        End Try
                    Else
                        Log(4, cmdRecordset.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                End If
            Catch exN
                Log(5, exN.Message, EventLogEntryType.Error)
                Return False
            Finally
                cmdRecordset.Close(objRecordset(0))
            End Try
        Else
            Log(6, cmdRecordset.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Reached after a successful update or when no target row was found.
        Return True
	End Function
End Module
