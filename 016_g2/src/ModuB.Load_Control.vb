Option Strict Off
Option Explicit On


Imports ADODB
Imports SK
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports FarPoint.Win.Spread

Partial Module ModuB


#Region "Load"
    ''' <summary>
    ''' Loads one control's value for a user. It reads the control's settings from s_0001, finds or
    ''' creates the user's stored row for the toolbar, and passes the value to Load_Control_Sub. It
    ''' returns False on any logged failure and True otherwise. Con_Set is changed in place, so the
    ''' caller sees intKih, strCon, strPro, strGet, strPut and strSet as filled here.
    ''' </summary>
    Function Load_Control(ByRef frm As Object, ByRef intTab As Short, ByRef intInd As Short, ByRef intTool As Short, ByRef lngUID As Integer, ByRef lngMID As Integer, ByRef Con_Set As Control_Setting) As Boolean

        'Tab, Index, Toolbar Tab, User ID, Module ID

        Dim rstX As New ADODB_Processing.Recordset
        ' Holds the int002 of the config row being replayed, then, after integer division by 1000,
        ' the field code that row targets in the user's table.
        Dim intPos As Integer
        ' Slot 0 holds the config row, slot 1 the user's stored row, slot 2 the template or group
        ' config rows, and slot 3 the per-row target while seeding. The array bound 3 gives
        ' exactly these four slots.
        Dim rstT(3) As ADODB.Recordset

        ' Rebuilt before every Open; each Open receives the text as it stands at the call, so
        ' reusing the variable for the next query leaves open recordsets untouched.
        Dim strSQL As String
        ' Carries the stored column value to Load_Control_Sub. It may be DBNull when the column is
        ' Null, and it is passed on without conversion.
        Dim varC As Object
        ' Table name for the grouped branches: the user's t_ table, the t_ table for image fields,
        ' or s_0001 while the group's config rows are replayed.
        Dim strEntTab As String
        ' Column name built from a field code: a three-letter type prefix chosen by the thousands
        ' digit, then the last three digits padded to three places.
        Dim strModFie As String


        ' Loop variable for walking a recordset's Fields collection, either the template's fields
        ' or the fields of a newly added row.
        Dim objFie As ADODB.Field

        ' Name of the user's stored table, "t_" plus lngTbl padded to four digits. For example, 10
        ' gives "t_0010" and 35 gives "t_0035".
        Dim strODBCTableName As String
        ' Result of PropertyGet for the name "row". When it is not empty, it is the row number
        ' that a config row writes to.
        Dim strTmp As String
        ' Property name handed to PropertyGet; it is only ever set to "row".
        Dim strNam As String
        ' The tex010 text of a config row, from which PropertyGet reads the "row" property.
        Dim strSrc As String
        ' The vch010 text of a config row, converted to the target column's type before it is
        ' written; an empty value writes Null instead.
        Dim strVal As String

        ' There is one config row per control, keyed by kub, table, record and field number.
        strSQL = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & Con_Set.bytKub & " AND int000 = " & Con_Set.lngTbl & " AND int001 = " & Con_Set.lngRec & " AND int002 = " & Con_Set.lngFie

        'Retrieve record
        If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

            ' Everything after a successful Open of the config row runs inside this Try, so
            ' exceptions raised anywhere below, Load_Control_Sub included, that no inner Catch
            ' handles are logged as code 33.
            Try

                ' BOF and EOF both False means the query returned at least one row. An empty
                ' result skips everything and returns True.
                If Not rstT(0).BOF And Not rstT(0).EOF Then

                    ' True compares as -1 here, so a config row passes when sin000 is -1 or above
                    ' (for example 0 or 1) and is skipped when it is below -1. A skipped row loads
                    ' nothing, yet the function still returns True.
                    If rstT(0).Fields("sin000").Value > True Then

                        ' Trim turns the column value into text; the assignment then relies on
                        ' Option Strict Off to convert it to the member's type.
                        If Not IsDBNull((rstT(0).Fields("tin010").Value)) Then
                            ' Any surrounding spaces are removed before the value is stored in
                            ' Con_Set.
                            Con_Set.intKih = Trim((rstT(0).Fields("tin010").Value))
                        End If

                        ' The strCon read here survives only for the branches that read a stored
                        ' value; the command branches replace it with "command".
                        If Not IsDBNull((rstT(0).Fields("vch020").Value)) Then
                            ' A Null column leaves the existing Con_Set value unchanged rather
                            ' than clearing it.
                            Con_Set.strCon = Trim((rstT(0).Fields("vch020").Value))
                        End If

                        ' tex010 of the config row goes to strPro; like the other columns it is
                        ' only read when the sin000 check passed.
                        If Not IsDBNull((rstT(0).Fields("tex010").Value)) Then
                            Con_Set.strPro = Trim((rstT(0).Fields("tex010").Value))
                        End If

                        ' tex020 fills strGet, which the caller sees after return because Con_Set
                        ' is passed ByRef.
                        If Not IsDBNull((rstT(0).Fields("tex020").Value)) Then
                            Con_Set.strGet = Trim((rstT(0).Fields("tex020").Value))
                        End If

                        ' tex021 fills strPut in the same way, keeping the old value when the
                        ' column is Null.
                        If Not IsDBNull((rstT(0).Fields("tex021").Value)) Then
                            Con_Set.strPut = Trim((rstT(0).Fields("tex021").Value))
                        End If

                        ' tex022 fills strSet, the last of the config strings copied into Con_Set
                        ' before the branch on lngTbl.
                        If Not IsDBNull((rstT(0).Fields("tex022").Value)) Then
                            Con_Set.strSet = Trim((rstT(0).Fields("tex022").Value))
                        End If

                        ' lngTbl decides where the value is stored. 0 has no stored value. 10 is
                        ' per user and module. 30 to 38 are per user, kub and record, with a
                        ' template. 40/45 and 50/51/55 are grouped rows seeded from config. 60,
                        ' 100 to 105 and 200 to 205 are commands.
                        Select Case Con_Set.lngTbl

                            ' Table 0 has no stored table, so no further query runs and
                            ' Load_Control_Sub gets an empty string as the value.
                            Case 0

                                ' Decoded the same way as elsewhere. For example, lngFie 4001
                                ' gives Choose(5) = "int" and "001", so "int001".
                                strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")
                                ' A False from Load_Control_Sub is not logged here. Only the
                                ' result is passed up.
                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, "") Then '#8
                                Else
                                    ' Returning False from inside the outer Try still runs its
                                    ' Finally, which closes rstT(0).
                                    Load_Control = False
                                    Exit Function
                                End If

                            ' Table 10 rows are read only. If the user's row is missing, this
                            ' branch never creates one.
                            Case 10

                                ' lngTbl is always 10 in this branch, so the table is t_0010.
                                strODBCTableName = "t_" & VB6.Format(Con_Set.lngTbl, "0000")

                                ' Stored rows for a toolbar carry intTool + 20 in tin000, and the
                                ' same offset is written whenever a row is created below.
                                strSQL = SQL_SELECT_FROM(strODBCTableName) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 = " & lngMID

                                'Retrieve record
                                If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                    ' Load_Control_Sub is called inside this Try, so an exception
                                    ' it throws is logged as code 1 rather than 33.
                                    Try

                                        ' With no stored row for this table, nothing is created
                                        ' and the control is not loaded, but the function still
                                        ' returns True.
                                        If Not rstT(1).BOF And Not rstT(1).EOF Then

                                            ' The thousands digit of lngFie picks the column
                                            ' prefix and the last three digits give its number.
                                            ' For example, lngFie = 6020 gives Choose(7) = "vch"
                                            ' and "020", so "vch020". For 9000 and above, or for a
                                            ' negative value, Choose returns Nothing and only the
                                            ' digits remain.
                                            strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")
                                            ' The whole column value, Null included, is taken from
                                            ' the first row of the result.
                                            varC = rstT(1).Fields(strModFie).Value
                                            ' Passes the stored value of the user's table 10 row
                                            ' to Load_Control_Sub.
                                            If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                            Else
                                                ' A False from Load_Control_Sub ends the load
                                                ' without a log entry at this level.
                                                Load_Control = False
                                                Exit Function
                                            End If

                                        End If

                                    Catch excError As Exception

                                        ' These locals are declared inside the Catch block, so
                                        ' each error site can declare the same three names without
                                        ' a clash.
                                        Dim intError As Integer
                                        Dim strError As String
                                        Dim eltType As EventLogEntryType

                                        ' Each log site in this function uses its own number from
                                        ' 1 to 34, so a logged code points to one exact step.
                                        ' Error entries come from caught exceptions, and Warning
                                        ' entries come from rstX calls that returned False.
                                        intError = 1
                                        ' The exception's message is logged, not the full
                                        ' exception with its stack.
                                        strError = excError.Message
                                        ' Caught exceptions are logged as errors.
                                        eltType = EventLogEntryType.Error

                                        ' Putting an argument in parentheses passes a copy, so Log
                                        ' cannot change intError, strError or eltType even if it
                                        ' takes them ByRef.
                                        Log((intError), (strError), (eltType))

                                        ' The Finally below runs before the function returns,
                                        ' closing rstT(1) and then rstT(0).
                                        Load_Control = False
                                        Exit Function

                                    Finally

                                        ' This also runs when the Try exits the function early, so
                                        ' rstT(1) is always closed.
                                        rstX.Close(rstT(1))

                                    End Try

                                Else

                                    ' Declared in the Else block only, so these names do not
                                    ' collide with those in the Catch above.
                                    Dim intError As Integer
                                    Dim strError As String
                                    Dim eltType As EventLogEntryType

                                    ' Code 2 means the query for the user's table 10 row could not
                                    ' be opened.
                                    intError = 2
                                    ' rstX.Open reports failure by returning False. Its Exception
                                    ' text is logged as a warning with code 2.
                                    strError = rstX.Exception
                                    ' A failed Open is logged as a warning, not as an error.
                                    eltType = EventLogEntryType.Warning

                                    Log((intError), (strError), (eltType))

                                    ' rstT(1) was never opened on this path, so only the outer
                                    ' Finally's close of rstT(0) follows.
                                    Load_Control = False
                                    Exit Function

                                End If

                            ' Tables 30 to 38 hold one row per user, toolbar, kub and record. A
                            ' missing row is created from a template row or from defaults.
                            Case 30 To 38

                                ' For example, lngTbl 35 gives t_0035.
                                strODBCTableName = "t_" & VB6.Format(Con_Set.lngTbl, "0000")

                                ' Unlike table 10, these rows are keyed by kub and record rather
                                ' than by module id.
                                strSQL = SQL_SELECT_FROM(strODBCTableName) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & Con_Set.bytKub & " AND int001 = " & Con_Set.lngRec

                                'Retrieve record
                                If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                    ' Exceptions in this Try that no inner Catch handles, such as
                                    ' a bad column name or one thrown by Load_Control_Sub for an
                                    ' existing row, are logged as code 9.
                                    Try

                                        ' The user's row already exists, so its value is loaded
                                        ' and nothing is written.
                                        If Not rstT(1).BOF And Not rstT(1).EOF Then

                                            ' A column name that does not exist in the table makes
                                            ' the Fields lookup below throw, which is logged as
                                            ' code 9.
                                            strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")
                                            ' Reads the control's column from the user's existing
                                            ' row.
                                            varC = rstT(1).Fields(strModFie).Value
                                            ' The existing value goes straight to
                                            ' Load_Control_Sub.
                                            If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                            Else
                                                ' False from Load_Control_Sub ends the load; the
                                                ' Finally closes rstT(1) first.
                                                Load_Control = False
                                                Exit Function
                                            End If

                                        Else

                                            ' The template is read from the same t_ table as the
                                            ' user's row.
                                            strODBCTableName = "t_" & VB6.Format(Con_Set.lngTbl, "0000")

                                            ' The template row is looked up with tin000 = intTool,
                                            ' with no +20, for the same user, kub and record. The
                                            ' user's own row always carries intTool + 20, so the
                                            ' template row is never the row being loaded.
                                            strSQL = SQL_SELECT_FROM(strODBCTableName) & " WHERE tin000 = " & intTool & " AND int000 = " & lngUID & " AND tin001 = " & Con_Set.bytKub & " AND int001 = " & Con_Set.lngRec

                                            'Retrieve record
                                            If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                                ' rstT(2) is closed by this Try's Finally, while
                                                ' rstT(1) stays open for the AddNew and Update that
                                                ' follow.
                                                Try

                                                    ' A template row exists, so the new user row starts
                                                    ' as a full copy of it.
                                                    If Not rstT(2).BOF And Not rstT(2).EOF Then

                                                        ' The new row is added through rstT(1), which was
                                                        ' opened on the user's +20 query. The copy below
                                                        ' therefore lands in the same table as the template.
                                                        If rstX.AddNew(rstT(1)) Then

                                                            ' Built here so that the control's value can be read
                                                            ' from the copied row.
                                                            strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")

                                                            ' The column names come from the template, which is
                                                            ' the same table as rstT(1), so every name resolves.
                                                            ' Key columns are copied too.
                                                            For Each objFie In rstT(2).Fields

                                                                ' The name is taken from the template field and used
                                                                ' on both recordsets.
                                                                rstT(1).Fields(objFie.Name).Value = rstT(2).Fields(objFie.Name).Value

                                                            Next

                                                            ' The copied template already has the same int000,
                                                            ' tin001 and int001, because its query filtered on
                                                            ' them. Only tin000 has to change, so the new row
                                                            ' becomes the user's +20 row.
                                                            rstT(1).Fields("tin000").Value = intTool + 20
                                                            ' varC is read from the edit buffer before Update.
                                                            ' It is passed on only if Update succeeds.
                                                            varC = rstT(1).Fields(strModFie).Value

                                                            ' The control is loaded only after the copied row
                                                            ' has been written, so a failed insert never reaches
                                                            ' Load_Control_Sub.
                                                            If rstX.Update(rstT(1)) Then
                                                                ' Passes the value that was copied from the
                                                                ' template.
                                                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                                Else
                                                                    ' The copied row is already stored even when
                                                                    ' Load_Control_Sub returns False here.
                                                                    Load_Control = False
                                                                    Exit Function
                                                                End If
                                                            Else
                                                                ' Block-local declarations for the failed-Update
                                                                ' case.
                                                                Dim intError As Integer
                                                                Dim strError As String
                                                                Dim eltType As EventLogEntryType

                                                                ' Code 3 means the copy of the template row could
                                                                ' not be saved.
                                                                intError = 3
                                                                ' rstX keeps the text of its last failure, and that
                                                                ' text is what is logged.
                                                                strError = rstX.Exception
                                                                ' A False return from rstX is logged as a warning.
                                                                eltType = EventLogEntryType.Warning

                                                                ' Logged before CancelUpdate.
                                                                Log((intError), (strError), (eltType))

                                                                ' The pending new row is discarded before the
                                                                ' Finally closes rstT(1), so the failed insert is
                                                                ' not left in the buffer.
                                                                rstX.CancelUpdate(rstT(1))
                                                                ' Returns False. The Finally blocks close rstT(2),
                                                                ' rstT(1) and rstT(0), in that order.
                                                                Load_Control = False
                                                                Exit Function

                                                            End If

                                                        Else

                                                            ' Block-local declarations for the failed AddNew.
                                                            Dim intError As Integer
                                                            Dim strError As String
                                                            Dim eltType As EventLogEntryType

                                                            ' Code 4 means AddNew on rstT(1) failed while a
                                                            ' template row was present.
                                                            intError = 4
                                                            ' The logged text comes from rstX.
                                                            strError = rstX.Exception
                                                            eltType = EventLogEntryType.Warning

                                                            ' No CancelUpdate here, because AddNew did not start
                                                            ' a new row.
                                                            Log((intError), (strError), (eltType))

                                                            ' Nothing was written on this path.
                                                            Load_Control = False
                                                            Exit Function

                                                        End If

                                                    Else

                                                        ' No template row exists, so only the control's own
                                                        ' column gets a default value. Other columns keep
                                                        ' whatever AddNew gives them.
                                                        If rstX.AddNew(rstT(1)) Then

                                                            ' The control's own column is the only one given a
                                                            ' value before the key columns.
                                                            strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")

                                                            ' Numeric prefixes default to 0, text prefixes to
                                                            ' "", and date and image prefixes to Null. A new
                                                            ' control therefore starts with 0, an empty string
                                                            ' or Null.
                                                            Select Case Left(strModFie, 3)
                                                                ' A numeric column of type int, sin, mon or rea
                                                                ' starts at 0.
                                                                Case "int", "sin", "mon", "rea"
                                                                    rstT(1).Fields(strModFie).Value = 0
                                                                ' tin columns also start at 0.
                                                                Case "tin"
                                                                    rstT(1).Fields(strModFie).Value = 0
                                                                ' Text columns start as an empty string, not Null.
                                                                Case "vch", "tex"
                                                                    rstT(1).Fields(strModFie).Value = ""
                                                                ' A date column has no neutral value, so it is set
                                                                ' to Null.
                                                                Case "dat"
                                                                    rstT(1).Fields(strModFie).Value = DBNull.Value
                                                                ' Image columns are set to Null as well.
                                                                Case "ima"
                                                                    rstT(1).Fields(strModFie).Value = DBNull.Value
                                                            End Select

                                                            ' These keys must match the lookup's WHERE clause
                                                            ' exactly, so the next load finds this row instead
                                                            ' of creating another one.
                                                            rstT(1).Fields("tin000").Value = intTool + 20
                                                            ' The user id goes to int000, as in the lookup.
                                                            rstT(1).Fields("int000").Value = lngUID
                                                            ' kub goes to tin001.
                                                            rstT(1).Fields("tin001").Value = Con_Set.bytKub
                                                            ' The full lngRec goes to int001. This branch does
                                                            ' not split it into group and row.
                                                            rstT(1).Fields("int001").Value = Con_Set.lngRec
                                                            ' Read from the edit buffer, so this is the default
                                                            ' just assigned: 0, "" or Null.
                                                            varC = rstT(1).Fields(strModFie).Value

                                                            ' As with the template copy, Load_Control_Sub runs
                                                            ' only once the defaulted row is stored.
                                                            If rstX.Update(rstT(1)) Then
                                                                ' The defaulted value is loaded only once Update has
                                                                ' succeeded.
                                                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                                Else
                                                                    ' The new row stays stored even though the load
                                                                    ' reports False.
                                                                    Load_Control = False
                                                                    Exit Function
                                                                End If
                                                            Else
                                                                ' Block-local declarations for the failed Update of
                                                                ' the defaulted row.
                                                                Dim intError As Integer
                                                                Dim strError As String
                                                                Dim eltType As EventLogEntryType

                                                                ' Code 5 means the defaulted row, made when no
                                                                ' template existed, could not be saved.
                                                                intError = 5
                                                                ' The text logged is the Exception that rstX
                                                                ' reports.
                                                                strError = rstX.Exception
                                                                ' Logged as a warning.
                                                                eltType = EventLogEntryType.Warning

                                                                ' The log is written before the pending row is
                                                                ' cancelled.
                                                                Log((intError), (strError), (eltType))

                                                                ' Discards the unsaved row so that the Finally
                                                                ' closes a clean rstT(1).
                                                                rstX.CancelUpdate(rstT(1))
                                                                ' Returns False after the cancel.
                                                                Load_Control = False
                                                                Exit Function

                                                            End If

                                                        Else

                                                            ' Block-local declarations for the failed AddNew
                                                            ' without a template.
                                                            Dim intError As Integer
                                                            Dim strError As String
                                                            Dim eltType As EventLogEntryType

                                                            ' Code 6 means AddNew failed when there was no
                                                            ' template row.
                                                            intError = 6
                                                            ' The logged text comes from rstX.
                                                            strError = rstX.Exception
                                                            eltType = EventLogEntryType.Warning

                                                            ' Nothing was added, so nothing has to be cancelled.
                                                            Log((intError), (strError), (eltType))

                                                            ' The Finally blocks still close rstT(2), rstT(1)
                                                            ' and rstT(0).
                                                            Load_Control = False
                                                            Exit Function

                                                        End If

                                                    End If

                                                Catch excError As Exception

                                                    ' Block-local declarations for an exception in the
                                                    ' template or creation step.
                                                    Dim intError As Integer
                                                    Dim strError As String
                                                    Dim eltType As EventLogEntryType

                                                    ' Code 7 covers exceptions from copying the
                                                    ' template, setting defaults or keys, or from
                                                    ' Load_Control_Sub on a new row.
                                                    intError = 7
                                                    ' Only the message text is kept.
                                                    strError = excError.Message
                                                    eltType = EventLogEntryType.Error

                                                    ' Being handled here, the exception does not also
                                                    ' reach the Catch with code 9.
                                                    Log((intError), (strError), (eltType))

                                                    ' Any row already saved before the exception stays
                                                    ' stored.
                                                    Load_Control = False
                                                    Exit Function

                                                Finally

                                                    ' Closed on every path out of the template step,
                                                    ' success or failure.
                                                    rstX.Close(rstT(2))

                                                End Try

                                            Else

                                                ' Block-local declarations for the failed template
                                                ' query.
                                                Dim intError As Integer
                                                Dim strError As String
                                                Dim eltType As EventLogEntryType

                                                ' Code 8 means the template query could not be
                                                ' opened.
                                                intError = 8
                                                ' The logged text comes from rstX.
                                                strError = rstX.Exception
                                                eltType = EventLogEntryType.Warning

                                                ' rstT(2) was never opened here, so its Finally does
                                                ' not apply.
                                                Log((intError), (strError), (eltType))

                                                ' rstT(1) is still closed by the enclosing Finally.
                                                Load_Control = False
                                                Exit Function

                                            End If

                                        End If

                                    Catch excError As Exception

                                        ' Block-local declarations for an exception in the 30 to
                                        ' 38 branch.
                                        Dim intError As Integer
                                        Dim strError As String
                                        Dim eltType As EventLogEntryType

                                        ' Code 9 covers exceptions in this branch that the inner
                                        ' template Catch did not handle.
                                        intError = 9
                                        ' Only the message text is logged.
                                        strError = excError.Message
                                        eltType = EventLogEntryType.Error

                                        ' Logged as an error.
                                        Log((intError), (strError), (eltType))

                                        ' The enclosing Finally blocks close rstT(1) and then
                                        ' rstT(0).
                                        Load_Control = False
                                        Exit Function

                                    Finally

                                        ' The user's row recordset is closed once the branch is
                                        ' done, whatever the outcome.
                                        rstX.Close(rstT(1))

                                    End Try

                                Else

                                    ' Block-local declarations for the failed user-row query.
                                    Dim intError As Integer
                                    Dim strError As String
                                    Dim eltType As EventLogEntryType

                                    ' Code 10 means the query for the user's row in tables 30 to
                                    ' 38 could not be opened.
                                    intError = 10
                                    ' The logged text comes from rstX.
                                    strError = rstX.Exception
                                    eltType = EventLogEntryType.Warning

                                    ' Logged as a warning.
                                    Log((intError), (strError), (eltType))

                                    ' Only rstT(0) remains open, and the outer Finally closes it.
                                    Load_Control = False
                                    Exit Function

                                End If

                            ' Tables 40 and 45 store one row per group and row number. A missing
                            ' row is seeded from the group's config rows in s_0001.
                            Case 40, 45

                                ' For example, lngRec 12003 leaves 3 and reads a stored value,
                                ' while 12000 leaves 0 and goes to the command path.
                                If Con_Set.lngRec Mod 1000 > 0 Then

                                    ' The thousands digit of lngFie decides which table the user's
                                    ' row is read from.
                                    Select Case Con_Set.lngFie \ 1000

                                        ' 5 is the image prefix.
                                        Case 5
                                            ' A thousands digit of 5 picks the "ima" prefix. Those
                                            ' fields are read from the table whose number ends in
                                            ' 5 within the same group of ten. For example, lngTbl
                                            ' 40 or 45 gives t_0045. Any other field uses t_ plus
                                            ' lngTbl.
                                            strEntTab = "t_" & VB6.Format((Con_Set.lngTbl \ 10) * 10 + 5, "0000")
                                            ' The WHERE clause is appended below, the same for
                                            ' both tables.
                                            strSQL = SQL_SELECT_FROM(strEntTab)

                                        ' Any other field type is read from the control's own
                                        ' table.
                                        Case Else
                                            ' For example, lngTbl 45 gives t_0045.
                                            strEntTab = "t_" & VB6.Format(Con_Set.lngTbl, "0000")
                                            ' Only the SELECT part is set here.
                                            strSQL = SQL_SELECT_FROM(strEntTab)

                                    End Select

                                    ' lngRec packs a group and a row number. Given lngRec = 12003,
                                    ' int001 = 12000 and int002 = 3. The lookup and every row
                                    ' created below must use this same split, or later loads will
                                    ' miss the row.
                                    strSQL = strSQL & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & Con_Set.bytKub & " AND int001 = " & (Con_Set.lngRec \ 1000) * 1000 & " AND int002 = " & Con_Set.lngRec Mod 1000

                                    'Retrieve record
                                    If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                        ' Exceptions here that no inner Catch handles, including
                                        ' those from Requery and Load_Control_Sub, are logged as
                                        ' code 20.
                                        Try

                                            ' The stored row exists, so it is loaded without
                                            ' seeding.
                                            If Not rstT(1).BOF And Not rstT(1).EOF Then

                                                ' The column is decoded from lngFie as in the other
                                                ' branches.
                                                strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")
                                                ' The stored value, possibly Null, is read from
                                                ' rstT(1).
                                                varC = rstT(1).Fields(strModFie).Value

                                                ' The existing value is passed unchanged.
                                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                Else
                                                    ' A False here is not logged in this function.
                                                    Load_Control = False
                                                    Exit Function
                                                End If

                                            Else

                                                ' No stored row exists for this control, so every
                                                ' config row of the same group is replayed to seed
                                                ' the user's rows before this one is created.
                                                strEntTab = "s_0001"
                                                ' s_0001 holds the config rows, one per control of
                                                ' the group.
                                                strSQL = SQL_SELECT_FROM(strEntTab)

                                                ' The config rows of the whole group are read in
                                                ' int002 order. If two rows name the same target row
                                                ' and field, the later one overwrites the earlier
                                                ' one.
                                                strSQL = strSQL & " WHERE tin000 = " & Con_Set.bytKub & " AND int000 = " & Con_Set.lngTbl & " AND int001 = " & (Con_Set.lngRec \ 1000) * 1000 & " ORDER BY int002"

                                                'Retrieve record
                                                If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                                                    ' Exceptions in the replay loop outside the target
                                                    ' Try, such as Null text columns, PropertyGet or
                                                    ' CInt on strTmp, are logged as code 16.
                                                    Try

                                                        ' When MoveFirst returns False, nothing is seeded
                                                        ' and nothing is logged. Execution still continues
                                                        ' to the requery below, which then creates a
                                                        ' defaulted row.
                                                        If rstX.MoveFirst(rstT(2)) Then

                                                            ' Walks every config row of the group, whether or
                                                            ' not it maps to a target row.
                                                            Do While rstT(2).EOF = False

                                                                ' int002 packs the target field code above its last
                                                                ' three digits.
                                                                intPos = rstT(2).Fields("int002").Value
                                                                ' A Null vch010 cannot be assigned to a String, so
                                                                ' that config row throws and the load stops with
                                                                ' code 16.
                                                                strVal = rstT(2).Fields("vch010").Value
                                                                ' This text is handed to PropertyGet, together with
                                                                ' the name "row", to find where the value goes.
                                                                strSrc = rstT(2).Fields("tex010").Value

                                                                ' Set on every pass, although the value never
                                                                ' changes.
                                                                strNam = "row"

                                                                ' Only config rows whose tex010 yields a non-empty
                                                                ' "row" property are written. Rows without one are
                                                                ' skipped by the loop.
                                                                strTmp = PropertyGet((strSrc), (strNam))

                                                                ' For example, a config row with no "row" property
                                                                ' gives an empty strTmp and writes nothing.
                                                                If Len(strTmp) > 0 Then
                                                                    ' Integer division drops the low three digits. For
                                                                    ' example, int002 4001123 gives 4001, so the target
                                                                    ' column is "int001".
                                                                    intPos = intPos \ 1000
                                                                    ' int002 in s_0001 holds the target field code in
                                                                    ' its upper digits, so dividing by 1000 recovers it.
                                                                    ' For example, int002 = 4001000 gives 4001 and then
                                                                    ' "int001". That field code is decoded just like
                                                                    ' lngFie.
                                                                    strModFie = Choose(((intPos \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intPos Mod 1000, "000")

                                                                    ' strTmp is the target row number and becomes
                                                                    ' int002. A non-numeric value throws here, which is
                                                                    ' logged as error 16.
                                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Con_Set.lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & Con_Set.bytKub & " AND int001 = " & (Con_Set.lngRec \ 1000) * 1000 & " AND int002 = " & CInt(strTmp)
                                                                    'Retrieve record
                                                                    If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(3), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                                                        ' rstT(3) is opened once per config row and closed
                                                                        ' in this Try's Finally, so the next pass opens it
                                                                        ' afresh.
                                                                        Try

                                                                            ' A target row already exists, so only the one
                                                                            ' column is overwritten.
                                                                            If Not rstT(3).BOF And Not rstT(3).EOF Then

                                                                                ' A non-zero length counts as True. An empty strVal
                                                                                ' writes Null instead, clearing any value the target
                                                                                ' row already holds.
                                                                                If Len(strVal) Then

                                                                                    ' Each conversion throws when strVal does not fit
                                                                                    ' the column type. "int" accepts Integer range only,
                                                                                    ' "sin" only -32768 to 32767, and "tin" only 0 to
                                                                                    ' 255. The exception is logged as error 14 and the
                                                                                    ' whole load stops.
                                                                                    Select Case Left(strModFie, 3)
                                                                                        ' For example, "12" becomes 12 in an int column.
                                                                                        Case "int"
                                                                                            rstT(3).Fields(strModFie).Value = CInt(strVal)
                                                                                        ' Values outside the Short range throw here.
                                                                                        Case "sin"
                                                                                            rstT(3).Fields(strModFie).Value = CShort(strVal)
                                                                                        ' Money columns take a Decimal, so fractional text
                                                                                        ' keeps its digits.
                                                                                        Case "mon"
                                                                                            rstT(3).Fields(strModFie).Value = CDec(strVal)
                                                                                        ' Real columns take a Single, which may round long
                                                                                        ' fractions.
                                                                                        Case "rea"
                                                                                            rstT(3).Fields(strModFie).Value = CSng(strVal)
                                                                                        ' Negative values and values above 255 throw.
                                                                                        Case "tin"
                                                                                            rstT(3).Fields(strModFie).Value = CByte(strVal)
                                                                                        ' Text columns receive the string unchanged.
                                                                                        Case "vch", "tex"
                                                                                            rstT(3).Fields(strModFie).Value = strVal
                                                                                        ' CDate parses the text with the current culture's
                                                                                        ' date rules.
                                                                                        Case "dat"
                                                                                            rstT(3).Fields(strModFie).Value = CDate(strVal)
                                                                                        ' An image target gets no value, so the existing row
                                                                                        ' keeps what it holds.
                                                                                        Case "ima"
                                                                                    End Select

                                                                                Else

                                                                                    ' An empty vch010 clears the target column.
                                                                                    rstT(3).Fields(strModFie).Value = DBNull.Value

                                                                                End If

                                                                                ' After a successful Update the loop simply
                                                                                ' continues. Nothing here undoes rows already
                                                                                ' written by earlier iterations if a later one
                                                                                ' fails.
                                                                                If rstX.Update(rstT(3)) Then


                                                                                Else

                                                                                    ' Block-local declarations for the failed Update of
                                                                                    ' an existing target row.
                                                                                    Dim intError As Integer
                                                                                    Dim strError As String
                                                                                    Dim eltType As EventLogEntryType

                                                                                    ' Code 11 means an existing target row in tables
                                                                                    ' 40/45 could not be saved.
                                                                                    intError = 11
                                                                                    ' The logged text comes from rstX.
                                                                                    strError = rstX.Exception
                                                                                    eltType = EventLogEntryType.Warning

                                                                                    ' Logged as a warning before the edit is cancelled.
                                                                                    Log((intError), (strError), (eltType))
                                                                                    ' Drops the unsaved change so that the Finally
                                                                                    ' closes rstT(3) cleanly.
                                                                                    rstX.CancelUpdate(rstT(3))
                                                                                    ' Targets updated on earlier passes keep their new
                                                                                    ' values.
                                                                                    Load_Control = False
                                                                                    ' The Finally blocks close rstT(3), rstT(2), rstT(1)
                                                                                    ' and rstT(0), in that order.
                                                                                    Exit Function

                                                                                End If

                                                                            Else

                                                                                ' The target row does not exist yet, so it is
                                                                                ' created with the same keys the lookup used, plus
                                                                                ' the converted value.
                                                                                If rstX.AddNew(rstT(3)) Then

                                                                                    ' tin000 carries the toolbar offset, as in the
                                                                                    ' lookup.
                                                                                    rstT(3).Fields("tin000").Value = intTool + 20
                                                                                    ' The user id goes to int000.
                                                                                    rstT(3).Fields("int000").Value = lngUID
                                                                                    ' kub goes to tin001.
                                                                                    rstT(3).Fields("tin001").Value = Con_Set.bytKub
                                                                                    ' The group part of lngRec goes to int001. For
                                                                                    ' example, 12003 gives 12000.
                                                                                    rstT(3).Fields("int001").Value = (Con_Set.lngRec \ 1000) * 1000
                                                                                    ' int002 must equal CInt(strTmp) so that the lookup
                                                                                    ' above finds this row on the next pass.
                                                                                    rstT(3).Fields("int002").Value = CInt(strTmp)

                                                                                    ' A non-empty strVal is converted by the target
                                                                                    ' column's prefix.
                                                                                    If Len(strVal) Then

                                                                                        ' The same conversions as for an existing row, so
                                                                                        ' the same range limits apply.
                                                                                        Select Case Left(strModFie, 3)
                                                                                            ' A non-numeric strVal throws and is logged as code
                                                                                            ' 14.
                                                                                            Case "int"
                                                                                                rstT(3).Fields(strModFie).Value = CInt(strVal)
                                                                                            ' Short range only.
                                                                                            Case "sin"
                                                                                                rstT(3).Fields(strModFie).Value = CShort(strVal)
                                                                                            ' Decimal for money columns.
                                                                                            Case "mon"
                                                                                                rstT(3).Fields(strModFie).Value = CDec(strVal)
                                                                                            ' Single for real columns.
                                                                                            Case "rea"
                                                                                                rstT(3).Fields(strModFie).Value = CSng(strVal)
                                                                                            ' Byte range only.
                                                                                            Case "tin"
                                                                                                rstT(3).Fields(strModFie).Value = CByte(strVal)
                                                                                            ' Text is stored as is.
                                                                                            Case "vch", "tex"
                                                                                                rstT(3).Fields(strModFie).Value = strVal
                                                                                            ' Parsed as a date using the current culture.
                                                                                            Case "dat"
                                                                                                rstT(3).Fields(strModFie).Value = CDate(strVal)
                                                                                            ' An image target keeps whatever AddNew gave it.
                                                                                            Case "ima"
                                                                                        End Select

                                                                                    Else

                                                                                        ' An empty strVal stores Null in the new row's
                                                                                        ' target column.
                                                                                        rstT(3).Fields(strModFie).Value = DBNull.Value

                                                                                    End If

                                                                                    ' A success simply moves on to the next config row.
                                                                                    If rstX.Update(rstT(3)) Then


                                                                                    Else

                                                                                        ' Block-local declarations for the failed Update of
                                                                                        ' a new target row.
                                                                                        Dim intError As Integer
                                                                                        Dim strError As String
                                                                                        Dim eltType As EventLogEntryType

                                                                                        ' Code 12 means a new target row in tables 40/45
                                                                                        ' could not be saved.
                                                                                        intError = 12
                                                                                        ' The logged text comes from rstX.
                                                                                        strError = rstX.Exception
                                                                                        eltType = EventLogEntryType.Warning

                                                                                        Log((intError), (strError), (eltType))
                                                                                        ' Cancels the pending insert before rstT(3) is
                                                                                        ' closed.
                                                                                        rstX.CancelUpdate(rstT(3))
                                                                                        Load_Control = False
                                                                                        Exit Function

                                                                                    End If

                                                                                Else

                                                                                    ' Block-local declarations for the failed AddNew of
                                                                                    ' a target row.
                                                                                    Dim intError As Integer
                                                                                    Dim strError As String
                                                                                    Dim eltType As EventLogEntryType

                                                                                    ' Code 13 means AddNew failed on a target row in
                                                                                    ' tables 40/45.
                                                                                    intError = 13
                                                                                    strError = rstX.Exception
                                                                                    eltType = EventLogEntryType.Warning

                                                                                    ' There is nothing to cancel, because no row was
                                                                                    ' started.
                                                                                    Log((intError), (strError), (eltType))
                                                                                    Load_Control = False
                                                                                    Exit Function

                                                                                End If

                                                                            End If

                                                                        Catch excError As Exception

                                                                            ' Block-local declarations for an exception while
                                                                            ' writing a target row.
                                                                            Dim intError As Integer
                                                                            Dim strError As String
                                                                            Dim eltType As EventLogEntryType

                                                                            ' Code 14 covers conversion failures and other
                                                                            ' exceptions while writing one target row.
                                                                            intError = 14
                                                                            strError = excError.Message
                                                                            eltType = EventLogEntryType.Error

                                                                            ' The message, not the offending value, is logged.
                                                                            Log((intError), (strError), (eltType))

                                                                            ' Earlier seeded rows are left in place.
                                                                            Load_Control = False
                                                                            Exit Function

                                                                        Finally

                                                                            ' Closing here, inside the loop, keeps one target
                                                                            ' recordset open at a time.
                                                                            rstX.Close(rstT(3))

                                                                        End Try

                                                                    Else

                                                                        ' Block-local declarations for the failed target
                                                                        ' query.
                                                                        Dim intError As Integer
                                                                        Dim strError As String
                                                                        Dim eltType As EventLogEntryType

                                                                        ' Code 15 means the query for a target row in tables
                                                                        ' 40/45 could not be opened.
                                                                        intError = 15
                                                                        strError = rstX.Exception
                                                                        eltType = EventLogEntryType.Warning

                                                                        ' Logged as a warning.
                                                                        Log((intError), (strError), (eltType))

                                                                        Load_Control = False
                                                                        Exit Function

                                                                    End If

                                                                End If

                                                                'next record
                                                                rstT(2).MoveNext()

                                                            Loop

                                                        End If

                                                    Catch excError As Exception

                                                        ' Block-local declarations for an exception in the
                                                        ' replay loop.
                                                        Dim intError As Integer
                                                        Dim strError As String
                                                        Dim eltType As EventLogEntryType

                                                        ' Code 16 covers exceptions in the replay loop
                                                        ' outside a single target write.
                                                        intError = 16
                                                        strError = excError.Message
                                                        eltType = EventLogEntryType.Error

                                                        ' Logged as an error.
                                                        Log((intError), (strError), (eltType))

                                                        Load_Control = False
                                                        Exit Function

                                                    Finally

                                                        ' The config recordset is closed before the Requery
                                                        ' below runs.
                                                        rstX.Close(rstT(2))

                                                    End Try

                                                Else

                                                    ' Block-local declarations for the failed config
                                                    ' query.
                                                    Dim intError As Integer
                                                    Dim strError As String
                                                    Dim eltType As EventLogEntryType

                                                    ' Code 17 means the group's config rows in s_0001
                                                    ' could not be opened.
                                                    intError = 17
                                                    strError = rstX.Exception
                                                    eltType = EventLogEntryType.Warning

                                                    ' Logged as a warning.
                                                    Log((intError), (strError), (eltType))

                                                    Load_Control = False
                                                    Exit Function

                                                End If

                                                ' rstT(1) was opened before the seeding loop, and
                                                ' the rows were written through rstT(3), a separate
                                                ' recordset. Running the query again is what lets
                                                ' rstT(1) see a row the loop has just inserted for
                                                ' this control's own row number.
                                                rstT(1).Requery()

                                                ' Still no row means no config row mapped to this
                                                ' control's row number, so a row with neutral
                                                ' defaults is created instead.
                                                If Not rstT(1).BOF And Not rstT(1).EOF Then

                                                    ' Once the requery finds the row, the column is
                                                    ' decoded as before.
                                                    strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")
                                                    ' This may be a value the replay loop has just
                                                    ' written, or a value stored earlier.
                                                    varC = rstT(1).Fields(strModFie).Value

                                                    ' The freshly seeded or existing value goes to
                                                    ' Load_Control_Sub.
                                                    If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                    Else
                                                        ' A False here is not logged in this function.
                                                        Load_Control = False
                                                        Exit Function
                                                    End If

                                                Else

                                                    ' AddNew on rstT(1) creates the control's own row,
                                                    ' with neutral defaults.
                                                    If rstX.AddNew(rstT(1)) Then

                                                        ' Decoded here to read the defaulted value after the
                                                        ' keys are set.
                                                        strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")

                                                        ' Every field of the new row, key columns included,
                                                        ' is first set to a neutral value by its name
                                                        ' prefix: 0 for numbers, "" for text, Null for
                                                        ' dates. The key assignments below must come after
                                                        ' this loop, or the loop would overwrite int000,
                                                        ' tin001, int001 and int002 with 0.
                                                        For Each objFie In rstT(1).Fields
                                                            ' The choice rests only on the first three letters
                                                            ' of each column name.
                                                            Select Case Left(objFie.Name, 3)
                                                                ' Key columns such as int000, int001 and int002 are
                                                                ' reset here too, before the keys are written below.
                                                                Case "int", "sin"
                                                                    rstT(1).Fields(objFie.Name).Value = 0
                                                                ' Money and real columns start at 0.
                                                                Case "mon", "rea"
                                                                    rstT(1).Fields(objFie.Name).Value = 0
                                                                ' tin000 and tin001 also start at 0 until the key
                                                                ' lines.
                                                                Case "tin"
                                                                    rstT(1).Fields(objFie.Name).Value = 0
                                                                ' Text columns start as "".
                                                                Case "vch", "tex"
                                                                    rstT(1).Fields(objFie.Name).Value = ""
                                                                ' Date columns start as Null.
                                                                Case "dat"
                                                                    rstT(1).Fields(objFie.Name).Value = DBNull.Value
                                                                ' Image columns keep what AddNew gives them.
                                                                Case "ima"
                                                            End Select
                                                        Next

                                                        ' The toolbar offset key, as in the lookup.
                                                        rstT(1).Fields("tin000").Value = intTool + 20
                                                        ' The user id.
                                                        rstT(1).Fields("int000").Value = lngUID
                                                        ' The kub.
                                                        rstT(1).Fields("tin001").Value = Con_Set.bytKub
                                                        ' The group part of lngRec.
                                                        rstT(1).Fields("int001").Value = (Con_Set.lngRec \ 1000) * 1000
                                                        ' Only the row part of lngRec goes to int002. The
                                                        ' group part was already written to int001.
                                                        rstT(1).Fields("int002").Value = Con_Set.lngRec Mod 1000
                                                        ' varC is the neutral default just assigned: 0, ""
                                                        ' or Null.
                                                        varC = rstT(1).Fields(strModFie).Value

                                                        ' Load_Control_Sub runs only once the defaulted row
                                                        ' is stored.
                                                        If rstX.Update(rstT(1)) Then

                                                            ' Passes the default, whose type follows the column
                                                            ' prefix.
                                                            If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                            Else
                                                                ' The defaulted row stays stored.
                                                                Load_Control = False
                                                                Exit Function
                                                            End If

                                                        Else

                                                            ' Block-local declarations for the failed Update of
                                                            ' the defaulted row.
                                                            Dim intError As Integer
                                                            Dim strError As String
                                                            Dim eltType As EventLogEntryType

                                                            ' Code 18 means the defaulted row in tables 40/45
                                                            ' could not be saved.
                                                            intError = 18
                                                            strError = rstX.Exception
                                                            eltType = EventLogEntryType.Warning

                                                            ' Logged as a warning.
                                                            Log((intError), (strError), (eltType))

                                                            ' Cancels the pending new row before the Finally
                                                            ' closes rstT(1).
                                                            rstX.CancelUpdate(rstT(1))
                                                            Load_Control = False
                                                            Exit Function

                                                        End If

                                                    Else

                                                        ' Block-local declarations for the failed AddNew of
                                                        ' the defaulted row.
                                                        Dim intError As Integer
                                                        Dim strError As String
                                                        Dim eltType As EventLogEntryType

                                                        ' Code 19 means AddNew failed for the defaulted row
                                                        ' in tables 40/45.
                                                        intError = 19
                                                        strError = rstX.Exception
                                                        eltType = EventLogEntryType.Warning

                                                        ' No row was started, so nothing is cancelled.
                                                        Log((intError), (strError), (eltType))

                                                        Load_Control = False
                                                        Exit Function

                                                    End If

                                                End If

                                            End If

                                        Catch excError As Exception

                                            ' Block-local declarations for an exception in the
                                            ' 40/45 user-row step.
                                            Dim intError As Integer
                                            Dim strError As String
                                            Dim eltType As EventLogEntryType

                                            ' Code 20 covers exceptions in the 40/45 branch that
                                            ' the inner Catch blocks did not handle.
                                            intError = 20
                                            strError = excError.Message
                                            eltType = EventLogEntryType.Error

                                            ' Logged as an error.
                                            Log((intError), (strError), (eltType))

                                            Load_Control = False
                                            Exit Function

                                        Finally

                                            ' rstT(1) is closed only after the requery and any new
                                            ' row are done.
                                            rstX.Close(rstT(1))

                                        End Try

                                    Else

                                        ' Block-local declarations for the failed user-row query.
                                        Dim intError As Integer
                                        Dim strError As String
                                        Dim eltType As EventLogEntryType

                                        ' Code 21 means the user's row query for tables 40/45
                                        ' could not be opened.
                                        intError = 21
                                        strError = rstX.Exception
                                        eltType = EventLogEntryType.Warning

                                        ' Logged as a warning.
                                        Log((intError), (strError), (eltType))

                                        Load_Control = False
                                        Exit Function

                                    End If

                                Else

                                    ' A row number of 0 (lngRec Mod 1000 = 0) means there is no
                                    ' stored value. strCon is forced to "command", overriding
                                    ' whatever vch020 supplied above, and an empty value is
                                    ' passed.
                                    Con_Set.strCon = "command"
                                    ' Called inside the outer Try, so an exception from
                                    ' Load_Control_Sub here is logged as code 33.
                                    If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, "") Then '#8
                                    Else
                                        Load_Control = False
                                        Exit Function
                                    End If

                                End If

                            ' The key split, group requery and defaulting below work as in the
                            ' 40/45 branch. Image fields come from t_0055 here, since (5x \ 10) *
                            ' 10 + 5 = 55.
                            Case 50, 51, 55

                                ' For example, lngRec 7002 reads or seeds row 2 of group 7000,
                                ' while 7000 takes the command path.
                                If Con_Set.lngRec Mod 1000 > 0 Then

                                    ' Same table choice as in the 40/45 branch.
                                    Select Case Con_Set.lngFie \ 1000

                                        ' Image fields.
                                        Case 5
                                            ' For lngTbl 50, 51 or 55 this gives t_0055.
                                            strEntTab = "t_" & VB6.Format((Con_Set.lngTbl \ 10) * 10 + 5, "0000")
                                            ' The WHERE clause is added below.
                                            strSQL = SQL_SELECT_FROM(strEntTab)

                                        ' Non-image fields use the control's own table.
                                        Case Else
                                            ' For example, lngTbl 51 gives t_0051.
                                            strEntTab = "t_" & VB6.Format(Con_Set.lngTbl, "0000")
                                            ' Only the SELECT part is set here.
                                            strSQL = SQL_SELECT_FROM(strEntTab)

                                    End Select

                                    ' The same group and row split as the 40/45 lookup. For
                                    ' example, 7002 gives int001 = 7000 and int002 = 2.
                                    strSQL = strSQL & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & Con_Set.bytKub & " AND int001 = " & (Con_Set.lngRec \ 1000) * 1000 & " AND int002 = " & Con_Set.lngRec Mod 1000

                                    'Retrieve record
                                    If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                        ' Exceptions here that no inner Catch handles are logged
                                        ' as code 31.
                                        Try

                                            ' The stored row exists, so it is loaded without
                                            ' seeding.
                                            If Not rstT(1).BOF And Not rstT(1).EOF Then

                                                ' Column decoded from lngFie.
                                                strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")
                                                ' The stored value, possibly Null.
                                                varC = rstT(1).Fields(strModFie).Value

                                                ' The existing value is passed unchanged.
                                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                Else
                                                    ' Not logged at this level.
                                                    Load_Control = False
                                                    Exit Function
                                                End If

                                            Else

                                                ' The config table again.
                                                strEntTab = "s_0001"
                                                ' Only the SELECT part.
                                                strSQL = SQL_SELECT_FROM(strEntTab)

                                                ' Read in int002 order, so a later config row naming
                                                ' the same target overwrites an earlier one.
                                                strSQL = strSQL & " WHERE tin000 = " & Con_Set.bytKub & " AND int000 = " & Con_Set.lngTbl & " AND int001 = " & (Con_Set.lngRec \ 1000) * 1000 & " ORDER BY int002"

                                                'Retrieve record
                                                If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                                                    ' Exceptions in this loop outside a target write are
                                                    ' logged as code 27.
                                                    Try

                                                        ' An empty group skips seeding and goes on to the
                                                        ' requery.
                                                        If rstX.MoveFirst(rstT(2)) Then

                                                            ' Visits every config row of the group.
                                                            Do While rstT(2).EOF = False

                                                                ' The packed target field code.
                                                                intPos = rstT(2).Fields("int002").Value
                                                                ' A Null vch010 throws when assigned to the String
                                                                ' and is logged as code 27.
                                                                strVal = rstT(2).Fields("vch010").Value
                                                                ' Handed to PropertyGet.
                                                                strSrc = rstT(2).Fields("tex010").Value

                                                                ' Fixed property name.
                                                                strNam = "row"

                                                                ' An empty result means this config row writes
                                                                ' nothing.
                                                                strTmp = PropertyGet((strSrc), (strNam))

                                                                ' Only rows with a "row" property are replayed.
                                                                If Len(strTmp) > 0 Then
                                                                    ' Drops the low three digits to get the field code.
                                                                    intPos = intPos \ 1000
                                                                    ' For example, field code 6010 gives "vch010".
                                                                    strModFie = Choose(((intPos \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intPos Mod 1000, "000")

                                                                    ' A non-numeric strTmp throws in CInt and is logged
                                                                    ' as code 27.
                                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Con_Set.lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & Con_Set.bytKub & " AND int001 = " & (Con_Set.lngRec \ 1000) * 1000 & " AND int002 = " & CInt(strTmp)
                                                                    'Retrieve record
                                                                    If rstX.Open(My.Settings.ADODB_ConnectionClass, rstT(3), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                                                        ' Exceptions while writing this target are logged as
                                                                        ' code 25.
                                                                        Try

                                                                            ' An existing target row is updated in place.
                                                                            If Not rstT(3).BOF And Not rstT(3).EOF Then

                                                                                ' A non-zero length counts as True.
                                                                                If Len(strVal) Then

                                                                                    ' The conversion follows the target column's prefix.
                                                                                    Select Case Left(strModFie, 3)
                                                                                        ' Integer range.
                                                                                        Case "int"
                                                                                            rstT(3).Fields(strModFie).Value = CInt(strVal)
                                                                                        ' Short range.
                                                                                        Case "sin"
                                                                                            rstT(3).Fields(strModFie).Value = CShort(strVal)
                                                                                        ' Decimal.
                                                                                        Case "mon"
                                                                                            rstT(3).Fields(strModFie).Value = CDec(strVal)
                                                                                        ' Single.
                                                                                        Case "rea"
                                                                                            rstT(3).Fields(strModFie).Value = CSng(strVal)
                                                                                        ' Byte range.
                                                                                        Case "tin"
                                                                                            rstT(3).Fields(strModFie).Value = CByte(strVal)
                                                                                        ' Text is stored as is.
                                                                                        Case "vch", "tex"
                                                                                            rstT(3).Fields(strModFie).Value = strVal
                                                                                        ' Parsed with the current culture.
                                                                                        Case "dat"
                                                                                            rstT(3).Fields(strModFie).Value = CDate(strVal)
                                                                                        ' No value is written to an image column.
                                                                                        Case "ima"
                                                                                    End Select

                                                                                Else

                                                                                    ' An empty strVal clears the column.
                                                                                    rstT(3).Fields(strModFie).Value = DBNull.Value

                                                                                End If

                                                                                ' A success continues with the next config row.
                                                                                If rstX.Update(rstT(3)) Then


                                                                                Else

                                                                                    ' Block-local declarations for the failed Update of
                                                                                    ' an existing target.
                                                                                    Dim intError As Integer
                                                                                    Dim strError As String
                                                                                    Dim eltType As EventLogEntryType

                                                                                    ' Code 22 means an existing target row in tables
                                                                                    ' 50/51/55 could not be saved.
                                                                                    intError = 22
                                                                                    strError = rstX.Exception
                                                                                    eltType = EventLogEntryType.Warning

                                                                                    ' Logged as a warning, then the edit is cancelled.
                                                                                    Log((intError), (strError), (eltType))
                                                                                    ' Discards the unsaved change.
                                                                                    rstX.CancelUpdate(rstT(3))
                                                                                    Load_Control = False
                                                                                    Exit Function

                                                                                End If

                                                                            Else

                                                                                ' The target row is missing, so it is created with
                                                                                ' the lookup's keys.
                                                                                If rstX.AddNew(rstT(3)) Then

                                                                                    ' The toolbar offset key.
                                                                                    rstT(3).Fields("tin000").Value = intTool + 20
                                                                                    ' The user id.
                                                                                    rstT(3).Fields("int000").Value = lngUID
                                                                                    ' The kub.
                                                                                    rstT(3).Fields("tin001").Value = Con_Set.bytKub
                                                                                    ' The group part of lngRec.
                                                                                    rstT(3).Fields("int001").Value = (Con_Set.lngRec \ 1000) * 1000
                                                                                    ' The target row number, matching the lookup.
                                                                                    rstT(3).Fields("int002").Value = CInt(strTmp)

                                                                                    ' Empty text writes Null.
                                                                                    If Len(strVal) Then

                                                                                        ' Same conversions and ranges as above.
                                                                                        Select Case Left(strModFie, 3)
                                                                                            ' Integer range.
                                                                                            Case "int"
                                                                                                rstT(3).Fields(strModFie).Value = CInt(strVal)
                                                                                            ' Short range.
                                                                                            Case "sin"
                                                                                                rstT(3).Fields(strModFie).Value = CShort(strVal)
                                                                                            ' Decimal.
                                                                                            Case "mon"
                                                                                                rstT(3).Fields(strModFie).Value = CDec(strVal)
                                                                                            ' Single.
                                                                                            Case "rea"
                                                                                                rstT(3).Fields(strModFie).Value = CSng(strVal)
                                                                                            ' Byte range.
                                                                                            Case "tin"
                                                                                                rstT(3).Fields(strModFie).Value = CByte(strVal)
                                                                                            ' Stored as is.
                                                                                            Case "vch", "tex"
                                                                                                rstT(3).Fields(strModFie).Value = strVal
                                                                                            ' Current culture date parsing.
                                                                                            Case "dat"
                                                                                                rstT(3).Fields(strModFie).Value = CDate(strVal)
                                                                                            ' An image column keeps what AddNew gave it.
                                                                                            Case "ima"
                                                                                        End Select

                                                                                    Else

                                                                                        ' Null for an empty strVal.
                                                                                        rstT(3).Fields(strModFie).Value = DBNull.Value

                                                                                    End If

                                                                                    ' A success continues with the loop.
                                                                                    If rstX.Update(rstT(3)) Then


                                                                                    Else

                                                                                        ' Block-local declarations for the failed Update of
                                                                                        ' a new target.
                                                                                        Dim intError As Integer
                                                                                        Dim strError As String
                                                                                        Dim eltType As EventLogEntryType

                                                                                        ' Code 23 means a new target row in tables 50/51/55
                                                                                        ' could not be saved.
                                                                                        intError = 23
                                                                                        strError = rstX.Exception
                                                                                        eltType = EventLogEntryType.Warning

                                                                                        ' Logged before the insert is cancelled.
                                                                                        Log((intError), (strError), (eltType))
                                                                                        ' Drops the pending insert.
                                                                                        rstX.CancelUpdate(rstT(3))
                                                                                        Load_Control = False
                                                                                        Exit Function

                                                                                    End If

                                                                                Else

                                                                                    ' Block-local declarations for the failed AddNew of
                                                                                    ' a target.
                                                                                    Dim intError As Integer
                                                                                    Dim strError As String
                                                                                    Dim eltType As EventLogEntryType

                                                                                    ' Code 24 means AddNew failed on a target row in
                                                                                    ' tables 50/51/55.
                                                                                    intError = 24
                                                                                    strError = rstX.Exception
                                                                                    eltType = EventLogEntryType.Warning

                                                                                    ' Nothing to cancel.
                                                                                    Log((intError), (strError), (eltType))
                                                                                    Load_Control = False
                                                                                    Exit Function

                                                                                End If

                                                                            End If

                                                                        Catch excError As Exception

                                                                            ' Block-local declarations for an exception while
                                                                            ' writing a target.
                                                                            Dim intError As Integer
                                                                            Dim strError As String
                                                                            Dim eltType As EventLogEntryType

                                                                            ' Code 25 covers conversion and write exceptions for
                                                                            ' one target in tables 50/51/55.
                                                                            intError = 25
                                                                            strError = excError.Message
                                                                            eltType = EventLogEntryType.Error

                                                                            ' Logged as an error.
                                                                            Log((intError), (strError), (eltType))

                                                                            Load_Control = False
                                                                            Exit Function

                                                                        Finally

                                                                            ' Closed on each pass before the next config row.
                                                                            rstX.Close(rstT(3))

                                                                        End Try

                                                                    Else

                                                                        ' Block-local declarations for the failed target
                                                                        ' query.
                                                                        Dim intError As Integer
                                                                        Dim strError As String
                                                                        Dim eltType As EventLogEntryType

                                                                        ' Code 26 means a target row query in tables
                                                                        ' 50/51/55 could not be opened.
                                                                        intError = 26
                                                                        strError = rstX.Exception
                                                                        eltType = EventLogEntryType.Warning

                                                                        ' Logged as a warning.
                                                                        Log((intError), (strError), (eltType))

                                                                        Load_Control = False
                                                                        Exit Function

                                                                    End If

                                                                End If

                                                                'next record
                                                                rstT(2).MoveNext()

                                                            Loop

                                                        End If

                                                    Catch excError As Exception

                                                        ' Block-local declarations for an exception in the
                                                        ' replay loop.
                                                        Dim intError As Integer
                                                        Dim strError As String
                                                        Dim eltType As EventLogEntryType

                                                        ' Code 27 covers replay-loop exceptions in tables
                                                        ' 50/51/55.
                                                        intError = 27
                                                        strError = excError.Message
                                                        eltType = EventLogEntryType.Error

                                                        ' Logged as an error.
                                                        Log((intError), (strError), (eltType))

                                                        Load_Control = False
                                                        Exit Function

                                                    Finally

                                                        ' Closed before the requery.
                                                        rstX.Close(rstT(2))

                                                    End Try

                                                Else

                                                    ' Block-local declarations for the failed config
                                                    ' query.
                                                    Dim intError As Integer
                                                    Dim strError As String
                                                    Dim eltType As EventLogEntryType

                                                    ' Code 28 means the group's config rows could not be
                                                    ' opened for tables 50/51/55.
                                                    intError = 28
                                                    strError = rstX.Exception
                                                    eltType = EventLogEntryType.Warning

                                                    ' Logged as a warning.
                                                    Log((intError), (strError), (eltType))

                                                    Load_Control = False
                                                    Exit Function

                                                End If

                                                ' This requery is needed for the same reason as in
                                                ' the 40/45 branch: rows written through rstT(3) are
                                                ' not visible to rstT(1) until its query runs again.
                                                rstT(1).Requery()

                                                ' Found means a config row seeded this control's own
                                                ' row number.
                                                If Not rstT(1).BOF And Not rstT(1).EOF Then

                                                    ' Decoded as before.
                                                    strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")
                                                    ' The seeded or existing value.
                                                    varC = rstT(1).Fields(strModFie).Value

                                                    ' Passed to Load_Control_Sub.
                                                    If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                    Else
                                                        ' Not logged here.
                                                        Load_Control = False
                                                        Exit Function
                                                    End If

                                                Else

                                                    ' No row yet, so one with neutral defaults is
                                                    ' created.
                                                    If rstX.AddNew(rstT(1)) Then

                                                        ' Decoded to read the default after the keys are
                                                        ' set.
                                                        strModFie = Choose(((Con_Set.lngFie \ 1000) + 1), "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Con_Set.lngFie Mod 1000, "000")

                                                        ' The defaults loop again comes before the key
                                                        ' assignments, so the keys are not reset to 0.
                                                        For Each objFie In rstT(1).Fields
                                                            ' The choice rests on the first three letters of
                                                            ' each column name.
                                                            Select Case Left(objFie.Name, 3)
                                                                ' Key columns are reset to 0 here as well.
                                                                Case "int", "sin"
                                                                    rstT(1).Fields(objFie.Name).Value = 0
                                                                ' Money and real columns start at 0.
                                                                Case "mon", "rea"
                                                                    rstT(1).Fields(objFie.Name).Value = 0
                                                                ' tin columns start at 0.
                                                                Case "tin"
                                                                    rstT(1).Fields(objFie.Name).Value = 0
                                                                ' Text starts as "".
                                                                Case "vch", "tex"
                                                                    rstT(1).Fields(objFie.Name).Value = ""
                                                                ' Dates start as Null.
                                                                Case "dat"
                                                                    rstT(1).Fields(objFie.Name).Value = DBNull.Value
                                                                ' Image columns keep what AddNew gives them.
                                                                Case "ima"
                                                            End Select
                                                        Next

                                                        ' Toolbar offset key.
                                                        rstT(1).Fields("tin000").Value = intTool + 20
                                                        ' User id.
                                                        rstT(1).Fields("int000").Value = lngUID
                                                        ' Kub.
                                                        rstT(1).Fields("tin001").Value = Con_Set.bytKub
                                                        ' Group part.
                                                        rstT(1).Fields("int001").Value = (Con_Set.lngRec \ 1000) * 1000
                                                        ' Row part.
                                                        rstT(1).Fields("int002").Value = Con_Set.lngRec Mod 1000
                                                        ' The neutral default just assigned.
                                                        varC = rstT(1).Fields(strModFie).Value

                                                        ' Load_Control_Sub runs only after a successful
                                                        ' save.
                                                        If rstX.Update(rstT(1)) Then

                                                            ' Passes the default.
                                                            If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, varC) Then '#8
                                                            Else
                                                                ' The new row stays stored.
                                                                Load_Control = False
                                                                Exit Function
                                                            End If

                                                        Else

                                                            ' Block-local declarations for the failed Update of
                                                            ' the defaulted row.
                                                            Dim intError As Integer
                                                            Dim strError As String
                                                            Dim eltType As EventLogEntryType

                                                            ' Code 29 means the defaulted row in tables 50/51/55
                                                            ' could not be saved.
                                                            intError = 29
                                                            strError = rstX.Exception
                                                            eltType = EventLogEntryType.Warning

                                                            ' Logged before CancelUpdate.
                                                            Log((intError), (strError), (eltType))

                                                            ' Discards the pending row.
                                                            rstX.CancelUpdate(rstT(1))
                                                            Load_Control = False
                                                            Exit Function

                                                        End If

                                                    Else

                                                        ' Block-local declarations for the failed AddNew.
                                                        Dim intError As Integer
                                                        Dim strError As String
                                                        Dim eltType As EventLogEntryType

                                                        ' Code 30 means AddNew failed for the defaulted row
                                                        ' in tables 50/51/55.
                                                        intError = 30
                                                        strError = rstX.Exception
                                                        eltType = EventLogEntryType.Warning

                                                        ' Nothing to cancel.
                                                        Log((intError), (strError), (eltType))

                                                        Load_Control = False
                                                        Exit Function

                                                    End If

                                                End If

                                            End If

                                        Catch excError As Exception

                                            ' Block-local declarations for an exception in the
                                            ' user-row step.
                                            Dim intError As Integer
                                            Dim strError As String
                                            Dim eltType As EventLogEntryType

                                            ' Code 31 covers exceptions in the 50/51/55 branch
                                            ' that the inner Catch blocks did not handle.
                                            intError = 31
                                            strError = excError.Message
                                            eltType = EventLogEntryType.Error

                                            ' Logged as an error.
                                            Log((intError), (strError), (eltType))

                                            Load_Control = False
                                            Exit Function

                                        Finally

                                            ' The user-row recordset is closed on every path out
                                            ' of this branch.
                                            rstX.Close(rstT(1))

                                        End Try

                                    Else

                                        ' Block-local declarations for the failed user-row query.
                                        Dim intError As Integer
                                        Dim strError As String
                                        Dim eltType As EventLogEntryType

                                        ' Code 32 means the user's row query for tables 50/51/55
                                        ' could not be opened.
                                        intError = 32
                                        strError = rstX.Exception
                                        eltType = EventLogEntryType.Warning

                                        ' Logged as a warning.
                                        Log((intError), (strError), (eltType))

                                        Load_Control = False
                                        Exit Function

                                    End If

                                Else

                                    ' As in the 40/45 branch, a row number of 0 means a command
                                    ' with no stored value.
                                    Con_Set.strCon = "command"
                                    ' An exception from Load_Control_Sub here reaches the outer
                                    ' Catch, with code 33.
                                    If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, "") Then '#8
                                    Else
                                        Load_Control = False
                                        Exit Function
                                    End If

                                End If

                            ' Table 60 reads no stored row.
                            Case 60

                                ' Command controls have no stored value. strCon is forced to
                                ' "command" and an empty value is passed.
                                Con_Set.strCon = "command"
                                ' The empty value goes to Load_Control_Sub together with strCon =
                                ' "command".
                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, "") Then '#8
                                Else
                                    Load_Control = False
                                    Exit Function
                                End If

                            ' Tables 100 to 105 are handled exactly like 60.
                            Case 100 To 105

                                ' Overrides the strCon read from vch020.
                                Con_Set.strCon = "command"
                                ' No stored value, so an empty string is passed.
                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, "") Then '#8
                                Else
                                    Load_Control = False
                                    Exit Function
                                End If

                            ' Tables 200 to 205 are handled the same way.
                            Case 200 To 205

                                ' Overrides strCon.
                                Con_Set.strCon = "command"
                                ' Passes an empty value.
                                If Load_Control_Sub(frm, intTab, intInd, intTool, lngUID, lngMID, Con_Set, "") Then '#8
                                Else
                                    Load_Control = False
                                    Exit Function
                                End If

                        End Select

                    End If

                End If

            Catch excError As Exception

                ' Block-local declarations for an exception at the outer level.
                Dim intError As Integer
                Dim strError As String
                Dim eltType As EventLogEntryType

                ' Code 33 covers exceptions in reading the config columns and in the Case 0 and
                ' command calls to Load_Control_Sub.
                intError = 33
                strError = excError.Message
                eltType = EventLogEntryType.Error

                ' Logged as an error.
                Log((intError), (strError), (eltType))

                ' rstT(0) is closed by the Finally below.
                Load_Control = False
                Exit Function

            Finally

                ' Every Exit Function inside the nested Try blocks still runs each enclosing
                ' Finally on the way out, so rstT(0) is closed on all paths, including early
                ' failures.
                rstX.Close(rstT(0))

            End Try

        Else

            ' Block-local declarations for the failed config query.
            Dim intError As Integer
            Dim strError As String
            Dim eltType As EventLogEntryType

            ' Code 34 means the config row query on s_0001 could not be opened.
            intError = 34
            strError = rstX.Exception
            eltType = EventLogEntryType.Warning

            ' Logged as a warning.
            Log((intError), (strError), (eltType))

            ' Returns before any branch on lngTbl has run.
            Load_Control = False
            Exit Function

        End If

        ' This point is also reached when no config row matched, when the sin000 check failed,
        ' when lngTbl matched no Case, and when the Case 10 row was missing. In each of those
        ' cases Load_Control_Sub is never called, but the result is still True.
        Load_Control = True

    End Function
#End Region


End Module
