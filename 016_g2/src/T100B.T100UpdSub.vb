' Walks the colon-separated tokens in an Excel cell's comment. For each numeric token, it updates
' or duplicates the matching detail row in a database table chosen by the form name. Four ADO
' recordsets, opened through the ADODB_Processing wrapper, are nested. The whole detail table and
' the whole complementary table stay open as targets for new rows. A per-token query finds the
' existing detail row, and when that row is duplicated, a read-only query supplies its
' complementary rows to copy. A row whose int005 is null, or whose tin010, int010 and int011 are
' all zero, takes the token, the sheet index, the font and the coordinates. A row already holding
' the same token is copied under a new key from counters kept on the form, and the comment is
' rewritten to carry that key. Any failure logs a numbered code, puts the message in strException
' and returns False, and Finally blocks close every recordset that was opened.
Imports g2.ModuB
Imports g2.GlobB

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Module T100B

    '---------------------------------------------------------------------
    Public Function T100UpdSub(ByRef frm As Object, _
                                ByVal wSheetExcel As Object, ByVal wRangeExcel As Object, _
                                ByRef intKey As Short, ByRef intBol As Short, ByRef intIta As Short, ByRef strNam As String, ByRef intSiz As Short, _
                                ByRef lngLef As Integer, ByRef lngTop As Integer, ByRef lngWid As Integer, ByRef lngHei As Integer, _
                                ByRef strException As String) As Boolean
        '---------------------------------------------------------------------

        'Rutina de almacenamiento de partidas

        'Estableces la cadena de conexión al SQL Server, instancias de conexión y comando para este procedimiento
        Dim sdrT100UpdSub As New g2.ADODB_Processing.Recordset
        ' The array has four slots. Index 0 is the whole detail table and receives duplicated
        ' detail rows. Index 1 is the detail row found for the current token. Index 2 is the whole
        ' complementary table and receives copied complementary rows. Index 3 is a read-only
        ' source of the complementary rows to copy. Each is closed in the Finally of the Try that
        ' follows its Open.
        Dim adoRecordset(3) As ADODB.Recordset

        ' Reused by both field-copy loops. Fields are copied by name, and source and target come
        ' from the same table, so the names line up.
        Dim oADOFields As ADODB.Field
        Dim strSQL As String = ""
        ' The current token split off the comment; it is looked up only when IsNumeric accepts it.
        Dim varPrt As String
        ' The comment text not yet split; each pass moves its first colon-separated token into
        ' varPrt.
        Dim strCom As String

        'Partidas
        Select Case frm.Name
            ' E000F and J000F share the t_0012 detail table, while O000F uses t_1012; every later
            ' Select on frm.Name keeps this split.
            Case "E000F"
                strSQL = SQL_SELECT_FROM("t_0012")
            Case "J000F"
                strSQL = SQL_SELECT_FROM("t_0012")
            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1012")
        End Select
        ' The whole table is opened only so AddNew can append duplicated rows to it later; nothing
        ' reads from it directly.
        If sdrT100UpdSub.Open(My.Settings.ADODB_ConnectionClass, adoRecordset(0), strSQL) Then

            ' An Exit Function inside this Try still runs the Finally, so adoRecordset(0) is
            ' closed on every return after a successful open.
            Try

                'Datos complementarios
                Select Case frm.Name
                    Case "E000F"
                        ' The complementary table pairs with the detail table: t_0013 with t_0012
                        ' and t_1013 with t_1012.
                        strSQL = SQL_SELECT_FROM("t_0013")
                    Case "J000F"
                        strSQL = SQL_SELECT_FROM("t_0013")
                    Case "O000F"
                        strSQL = SQL_SELECT_FROM("t_1013")
                End Select
                ' Like adoRecordset(0), this opens the whole table only as the AddNew target for
                ' copied complementary rows.
                If sdrT100UpdSub.Open(My.Settings.ADODB_ConnectionClass, adoRecordset(2), strSQL) Then

                    Try

                        'Lee el comentario
                        strCom = wRangeExcel.Comment.Text
                        ' InStr gives the position of the first colon, and any non-zero position
                        ' counts as True. For "12:15:x" this yields varPrt "12" and strCom "15:x";
                        ' a comment with no colon becomes a single token with nothing left over.
                        If InStr(strCom, ":") Then
                            varPrt = Left(strCom, InStr(strCom, ":") - 1)
                            strCom = Mid(strCom, InStr(strCom, ":") + 1)
                        Else
                            varPrt = strCom
                            strCom = ""
                        End If
                        ' Runs once per token and stops at the first empty token. That happens
                        ' after the last token, on an empty comment, or at a doubled colon:
                        ' "12::15" yields "12", then an empty token, so 15 is never reached.
                        Do While Len(varPrt) > 0

                            ' A non-numeric token is not looked up. The comment is replaced by the
                            ' text after it, or deleted when nothing follows. For "12:x:15",
                            ' reaching "x" leaves the comment as "15", so the earlier token 12
                            ' drops out too.
                            If Not IsNumeric(varPrt) Then

                                If Len(strCom) Then
                                    wRangeExcel.Comment.Text(strCom)
                                Else
                                    wRangeExcel.Comment.Delete()
                                End If

                            Else

                                Select Case frm.Name
                                    Case "E000F"
                                        ' tin000 is matched against intTool plus 10 for E000F and
                                        ' plus 30 for J000F and O000F; intTool 2 gives 12 and 32.
                                        ' Only tokens accepted by IsNumeric reach this point, and
                                        ' varPrt is appended unquoted.
                                        strSQL = "" & _
                                            SQL_SELECT_FROM("t_0012") & _
                                            " WHERE tin000 = " & frm.intTool + 10 & _
                                            " AND int000 = " & frm.lngUID & _
                                            " AND int001 = " & frm.lngMID & _
                                            " AND int002 = " & varPrt
                                    Case "J000F"
                                        strSQL = "" & _
                                            SQL_SELECT_FROM("t_0012") & _
                                            " WHERE tin000 = " & frm.intTool + 30 & _
                                            " AND int000 = " & frm.lngUID & _
                                            " AND int001 = " & frm.lngMID & _
                                            " AND int002 = " & varPrt
                                    ' The t_1012 filter has no lngMID term, and the token is
                                    ' matched against int001 rather than int002.
                                    Case "O000F"
                                        strSQL = "" & _
                                            SQL_SELECT_FROM("t_1012") & _
                                            " WHERE tin000 = " & frm.intTool + 30 & _
                                            " AND int000 = " & frm.lngUID & _
                                            " AND int001 = " & varPrt
                                End Select
                                ' Opened fresh for each token and closed in the Finally below,
                                ' before the next token is split off.
                                If sdrT100UpdSub.Open(My.Settings.ADODB_ConnectionClass, adoRecordset(1), strSQL) Then

                                    Try

                                        ' Neither BOF nor EOF means at least one row came back;
                                        ' only the current first row is examined and edited.
                                        If Not adoRecordset(1).BOF And Not adoRecordset(1).EOF Then

                                            ' The row counts as free when int005 is null or
                                            ' tin010, int010 and int011 are all zero. VB's Or
                                            ' evaluates both sides, so the three fields are read
                                            ' even when int005 is null. A row that is not free
                                            ' goes to the duplication branch.
                                            If IsDBNull(adoRecordset(1).Fields("int005").Value) Or _
                                                (adoRecordset(1).Fields("tin010").Value = 0 And adoRecordset(1).Fields("int010").Value = 0 And adoRecordset(1).Fields("int011").Value = 0) Then

                                                ' Only the all-zero case touches the cell. The token
                                                ' is removed from the comment, and when nothing
                                                ' remains, the comment is deleted and the cell value
                                                ' cleared. A row with a null int005 but non-zero
                                                ' fields leaves the comment as it was.
                                                If adoRecordset(1).Fields("tin010").Value = 0 And adoRecordset(1).Fields("int010").Value = 0 And adoRecordset(1).Fields("int011").Value = 0 Then

                                                    'Borra el comentario
                                                    If Len(strCom) Then
                                                        wRangeExcel.Comment.Text(strCom)
                                                    Else
                                                        wRangeExcel.Comment.Delete()
                                                        wRangeExcel.Value = ""
                                                    End If

                                                End If

                                                'Actualiza el detalle
                                                adoRecordset(1).Fields("int005").Value = CInt(varPrt)
                                                ' int005 now holds the token, and sin010 the index
                                                ' of the worksheet the cell is on.
                                                adoRecordset(1).Fields("sin010").Value = wSheetExcel.Index
                                                ' When tin020 is 0, font and geometry come from the
                                                ' caller's arguments; with any other value, the
                                                ' stored formatting and coordinates are left
                                                ' unchanged.
                                                If adoRecordset(1).Fields("tin020").Value = 0 Then

                                                    'Actualiza el tipo formateo
                                                    Call Font_Set(frm, intBol, intIta, strNam, intSiz)
                                                    ' The values stored are those held after Font_Set
                                                    ' has been given them.
                                                    adoRecordset(1).Fields("sin020").Value = intBol
                                                    adoRecordset(1).Fields("sin021").Value = intIta
                                                    adoRecordset(1).Fields("vch022").Value = strNam
                                                    adoRecordset(1).Fields("sin023").Value = intSiz

                                                    'Actualiza las coordenadas
                                                    adoRecordset(1).Fields("int020").Value = (lngLef * (4 / 3)) + 2
                                                    ' Left and top are scaled by 4/3 and offset by 2;
                                                    ' lngTop 30 gives 40 + 2 = 42.
                                                    adoRecordset(1).Fields("int021").Value = (lngTop * (4 / 3)) + 2
                                                    ' Width and height are scaled the same way, without
                                                    ' the offset, and floored at 16. lngWid 9 gives 12,
                                                    ' stored as 16, while 48 gives 64.
                                                    If lngWid * (4 / 3) < 16 Then
                                                        adoRecordset(1).Fields("int022").Value = 16
                                                    Else
                                                        adoRecordset(1).Fields("int022").Value = lngWid * (4 / 3)
                                                    End If
                                                    If lngHei * (4 / 3) < 16 Then
                                                        adoRecordset(1).Fields("int023").Value = 16
                                                    Else
                                                        adoRecordset(1).Fields("int023").Value = lngHei * (4 / 3)
                                                    End If

                                                End If

                                                ' A failed save cancels the pending edit so the
                                                ' recordset is not left mid-update, then returns
                                                ' False with code 1.
                                                If Not sdrT100UpdSub.Update(adoRecordset(1)) Then

                                                    Call Log(1, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                                                    strException = sdrT100UpdSub.Exception()
                                                    sdrT100UpdSub.CancelUpdate(adoRecordset(1))
                                                    T100UpdSub = False
                                                    Exit Function

                                                End If

                                            Else

                                                'Rutina especial para la obra lineal
                                                If frm.Name <> "E000F" Then

                                                    'Revisa si hay clave
                                                    If adoRecordset(1).Fields("int005").Value = CInt(varPrt) Then

                                                        'Agrega un nuevo registro
                                                        If sdrT100UpdSub.AddNew(adoRecordset(0)) Then

                                                            'Mueve los datos
                                                            For Each oADOFields In adoRecordset(1).Fields
                                                                ' Every column of the found detail row is copied
                                                                ' into the new row; the key columns copied here are
                                                                ' overwritten just below.
                                                                adoRecordset(0).Fields(oADOFields.Name).Value = adoRecordset(1).Fields(oADOFields.Name).Value
                                                            Next oADOFields

                                                            'Recalcula la llave
                                                            Select Case frm.Name
                                                                ' The form counter is incremented before use, and
                                                                ' the new value becomes both the key column and
                                                                ' int005. With intKey 1 the column is "int002", so a
                                                                ' counter at 39 gives the copy key 40. A second
                                                                ' counter gives int013 its next value. The counters
                                                                ' live on the form object, so later calls continue
                                                                ' numbering from where this one stops.
                                                                Case "J000F"
                                                                    frm.t_0012_int002_Count = frm.t_0012_int002_Count + 1
                                                                    adoRecordset(0).Fields("int" & Format(intKey + 1, "000")).Value = frm.t_0012_int002_Count
                                                                    adoRecordset(0).Fields("int005").Value = frm.t_0012_int002_Count
                                                                    frm.t_0012_int013_Count = frm.t_0012_int013_Count + 1
                                                                    adoRecordset(0).Fields("int013").Value = frm.t_0012_int013_Count
                                                                ' Same scheme for O000F with the t_1012 counters;
                                                                ' intKey 0 would name "int001", the column the
                                                                ' lookup filters on for this table.
                                                                Case "O000F"
                                                                    frm.t_1012_int001_Count = frm.t_1012_int001_Count + 1
                                                                    adoRecordset(0).Fields("int" & Format(intKey + 1, "000")).Value = frm.t_1012_int001_Count
                                                                    adoRecordset(0).Fields("int005").Value = frm.t_1012_int001_Count
                                                                    frm.t_1012_int013_Count = frm.t_1012_int013_Count + 1
                                                                    adoRecordset(0).Fields("int013").Value = frm.t_1012_int013_Count
                                                            End Select

                                                            'Actualiza la instancia de excel
                                                            adoRecordset(0).Fields("sin010").Value = wSheetExcel.Index
                                                            ' The copy is tied to the current sheet, and tin020
                                                            ' is reset to 0.
                                                            adoRecordset(0).Fields("tin020").Value = 0

                                                            'Actualiza el tipo de formateo
                                                            intBol = wRangeExcel.Font.Bold()
                                                            ' Unlike the free-row branch, font and geometry here
                                                            ' are read from the cell itself. Because these
                                                            ' parameters are ByRef, the caller also receives the
                                                            ' font values read from the cell.
                                                            intIta = wRangeExcel.Font.Italic()
                                                            strNam = wRangeExcel.Font.Name()
                                                            intSiz = wRangeExcel.Font.Size()
                                                            Call Font_Set(frm, intBol, intIta, strNam, intSiz)
                                                            adoRecordset(0).Fields("sin020").Value = intBol
                                                            adoRecordset(0).Fields("sin021").Value = intIta
                                                            adoRecordset(0).Fields("vch022").Value = strNam
                                                            adoRecordset(0).Fields("sin023").Value = intSiz

                                                            'Actualiza las coordenadas
                                                            adoRecordset(0).Fields("int020").Value = (wRangeExcel.Left * (4 / 3)) + 2
                                                            ' Excel reports Left and Top in points, and the 4/3
                                                            ' factor is the points-to-pixels ratio at 96 DPI.
                                                            ' Top 72 gives 96 + 2 = 98.
                                                            adoRecordset(0).Fields("int021").Value = (wRangeExcel.Top * (4 / 3)) + 2
                                                            ' Same floor as above: a 9-point width scales to 12
                                                            ' and is stored as 16.
                                                            If wRangeExcel.Width * (4 / 3) < 16 Then
                                                                adoRecordset(0).Fields("int022").Value = 16
                                                            Else
                                                                adoRecordset(0).Fields("int022").Value = wRangeExcel.Width * (4 / 3)
                                                            End If
                                                            If wRangeExcel.Height * (4 / 3) < 16 Then
                                                                adoRecordset(0).Fields("int023").Value = 16
                                                            Else
                                                                adoRecordset(0).Fields("int023").Value = wRangeExcel.Height * (4 / 3)
                                                            End If

                                                            'Actualiza el registro
                                                            If sdrT100UpdSub.Update(adoRecordset(0)) Then

                                                                'Graba comentario en el sistema
                                                                Select Case frm.Name
                                                                    ' After the new detail row is saved, the original
                                                                    ' token's complementary rows are fetched in order of
                                                                    ' int003 (int002 for t_1013) so they can be copied
                                                                    ' under the new key.
                                                                    Case "J000F"
                                                                        strSQL = "" & _
                                                                            SQL_SELECT_FROM("t_0013") & _
                                                                            " WHERE tin000 = " & frm.intTool + 30 & _
                                                                            " AND int000 = " & frm.lngUID & _
                                                                            " AND int001 = " & frm.lngMID & _
                                                                            " AND int002 = " & varPrt & _
                                                                            " ORDER BY int003"
                                                                    Case "O000F"
                                                                        strSQL = "" & _
                                                                            SQL_SELECT_FROM("t_1013") & _
                                                                            " WHERE tin000 = " & frm.intTool + 30 & _
                                                                            " AND int000 = " & frm.lngUID & _
                                                                            " AND int001 = " & varPrt & _
                                                                            " ORDER BY int002"
                                                                End Select
                                                                ' Forward-only and read-only suit this query because
                                                                ' its rows are read once, in order, and never
                                                                ' edited; a failed open logs code 5.
                                                                If sdrT100UpdSub.Open(My.Settings.ADODB_ConnectionClass, adoRecordset(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then

                                                                    Try

                                                                        ' When MoveFirst reports failure, the copy loop is
                                                                        ' skipped and processing carries on without an
                                                                        ' error.
                                                                        If sdrT100UpdSub.MoveFirst(adoRecordset(3)) Then

                                                                            Do While Not adoRecordset(3).EOF

                                                                                'Agrega un nuevo registro
                                                                                If sdrT100UpdSub.AddNew(adoRecordset(2)) Then

                                                                                    'Mueve los datos
                                                                                    For Each oADOFields In adoRecordset(3).Fields
                                                                                        ' Copied by name from the source row into the row
                                                                                        ' just appended to the complementary table.
                                                                                        adoRecordset(2).Fields(oADOFields.Name).Value = adoRecordset(3).Fields(oADOFields.Name).Value
                                                                                    Next oADOFields

                                                                                    'Recalcula la llave
                                                                                    Select Case frm.Name
                                                                                        Case "J000F"
                                                                                            ' The key column gets the counter value just given
                                                                                            ' to the new detail row, so every copy belongs to
                                                                                            ' it; the counter is not incremented again per row.
                                                                                            adoRecordset(2).Fields("int" & Format(intKey + 1, "000")).Value = frm.t_0012_int002_Count
                                                                                        Case "O000F"
                                                                                            adoRecordset(2).Fields("int" & Format(intKey + 1, "000")).Value = frm.t_1012_int001_Count
                                                                                    End Select

                                                                                    'Actualiza el registro
                                                                                    If Not sdrT100UpdSub.Update(adoRecordset(2)) Then

                                                                                        ' Each copied row is saved by its own Update. A
                                                                                        ' failure here leaves the new detail row and earlier
                                                                                        ' copies written, and cancels only the pending row.
                                                                                        Call Log(2, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                                                                                        strException = sdrT100UpdSub.Exception()
                                                                                        sdrT100UpdSub.CancelUpdate(adoRecordset(2))
                                                                                        T100UpdSub = False
                                                                                        Exit Function

                                                                                    End If

                                                                                Else

                                                                                    ' AddNew itself failed, so there is no pending row
                                                                                    ' to cancel.
                                                                                    Call Log(3, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                                                                                    strException = sdrT100UpdSub.Exception()
                                                                                    T100UpdSub = False
                                                                                    Exit Function

                                                                                End If

                                                                                ' Advances the forward-only source; the loop ends
                                                                                ' when it runs past the last complementary row.
                                                                                adoRecordset(3).MoveNext()

                                                                            Loop

                                                                        End If

                                                                    Catch ex As Exception

                                                                        ' Any exception while copying logs code 4; the
                                                                        ' Finally still closes adoRecordset(3).
                                                                        Call Log(4, ex.Message, EventLogEntryType.Error)
                                                                        strException = ex.Message
                                                                        T100UpdSub = False
                                                                        Exit Function

                                                                    Finally

                                                                        sdrT100UpdSub.Close(adoRecordset(3))

                                                                    End Try

                                                                Else

                                                                    ' The complementary rows could not be opened, but
                                                                    ' the new detail row has already been saved.
                                                                    Call Log(5, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                                                                    strException = sdrT100UpdSub.Exception()
                                                                    T100UpdSub = False
                                                                    Exit Function

                                                                End If

                                                            Else

                                                                ' The new detail row failed to save; its pending
                                                                ' edit is cancelled before returning with code 6.
                                                                Call Log(6, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                                                                strException = sdrT100UpdSub.Exception()
                                                                sdrT100UpdSub.CancelUpdate(adoRecordset(0))
                                                                T100UpdSub = False
                                                                Exit Function

                                                            End If

                                                        Else

                                                            ' AddNew on the detail table failed, so nothing was
                                                            ' copied for this token.
                                                            Call Log(7, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                                                            strException = sdrT100UpdSub.Exception()
                                                            T100UpdSub = False
                                                            Exit Function

                                                        End If

                                                        'Borra el comentario
                                                        If Len(strCom) Then
                                                            ' strCom still holds the tokens after this one, so
                                                            ' they stay in the comment. The duplicated token and
                                                            ' any tokens before it are replaced by the new key.
                                                            Select Case frm.Name
                                                                Case "J000F"
                                                                    ' The comment becomes the new key followed by the
                                                                    ' remaining text, joined by ":". For
                                                                    ' example, new key 40 and remainder "15:x" give
                                                                    ' "40:15:x".
                                                                    wRangeExcel.Comment.Text(CStr(frm.t_0012_int002_Count) & ":" & strCom)
                                                                Case "O000F"
                                                                    wRangeExcel.Comment.Text(CStr(frm.t_1012_int001_Count) & ":" & strCom)
                                                            End Select
                                                        Else
                                                            ' With nothing remaining, the comment becomes just
                                                            ' the new key.
                                                            Select Case frm.Name
                                                                Case "J000F"
                                                                    wRangeExcel.Comment.Text(CStr(frm.t_0012_int002_Count))
                                                                Case "O000F"
                                                                    wRangeExcel.Comment.Text(CStr(frm.t_1012_int001_Count))
                                                            End Select
                                                        End If

                                                    End If

                                                End If

                                            End If

                                        Else

                                            ' No detail row matches the token, so the token is
                                            ' dropped from the comment, or the comment deleted;
                                            ' the cell value is kept.
                                            If Len(strCom) Then
                                                wRangeExcel.Comment.Text(strCom)
                                            Else
                                                wRangeExcel.Comment.Delete()
                                            End If

                                        End If

                                    Catch ex As Exception

                                        ' Exceptions while handling one token log code 8, and the
                                        ' Finally closes that token's recordset.
                                        Call Log(8, ex.Message, EventLogEntryType.Error)
                                        strException = ex.Message
                                        T100UpdSub = False
                                        Exit Function

                                    Finally

                                        sdrT100UpdSub.Close(adoRecordset(1))

                                    End Try

                                Else

                                    ' The per-token lookup could not be opened; tokens after this
                                    ' one are not processed.
                                    Call Log(9, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                                    strException = sdrT100UpdSub.Exception()
                                    T100UpdSub = False
                                    Exit Function

                                End If

                            End If

                            'Lee el comentario
                            If InStr(strCom, ":") Then
                                ' Splits off the next token. strCom still holds what followed the
                                ' current token, whatever was written to the comment in this pass.
                                varPrt = Left(strCom, InStr(strCom, ":") - 1)
                                strCom = Mid(strCom, InStr(strCom, ":") + 1)
                            Else
                                varPrt = strCom
                                strCom = ""
                            End If

                        Loop

                    Catch ex As Exception

                        ' Exceptions raised outside the per-token Try, including when reading the
                        ' comment text, are logged with code 10.
                        Call Log(10, ex.Message, EventLogEntryType.Error)
                        strException = ex.Message
                        T100UpdSub = False
                        Exit Function

                    Finally

                        ' Closes the complementary-table recordset on every exit from this Try.
                        sdrT100UpdSub.Close(adoRecordset(2))

                    End Try

                Else

                    ' The complementary table could not be opened, so the comment is never read.
                    Call Log(11, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
                    strException = sdrT100UpdSub.Exception()
                    T100UpdSub = False
                    Exit Function

                End If

            Catch ex As Exception

                ' Code 12 is logged for exceptions that escape the inner blocks at this level.
                Call Log(12, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                T100UpdSub = False
                Exit Function

            Finally

                ' Closes the detail-table recordset last, after the nested recordsets have been
                ' closed by their own Finally blocks.
                sdrT100UpdSub.Close(adoRecordset(0))

            End Try

        Else

            ' The detail table could not be opened, so nothing is read or written, and the
            ' function returns False with code 13.
            Call Log(13, sdrT100UpdSub.Exception, EventLogEntryType.Warning)
            strException = sdrT100UpdSub.Exception()
            T100UpdSub = False
            Exit Function

        End If

        'Regresa verdadero
        T100UpdSub = True

    End Function

End Module
