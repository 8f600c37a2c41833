''' <summary>
''' Edits the t_0104 rows that belong to one record. F102Sho copies context from the calling F100F
''' form, reads the record's period and description from t_0102 into Label1, configures and fills
''' the grid through F102Lin, then shows the dialog modally. F102Lin builds the column-5 dropdown
''' from the other t_0102 records whose t_0101 entry has sin010 = -1, loads the saved t_0104 rows
''' into SpreadDT4 and appends a "*" entry row. F102Del removes grid rows but never that last row,
''' and flags a change. On close, F102Fun either saves through F102Put, which deletes and re-inserts
''' the record's t_0104 rows, or asks before discarding; every query keys on tin000 = intTool + 20,
''' int000 = lngUID and tin001 = bytKub.
''' </summary>
Module F102B

    ''' <summary>
    ''' F102のRowHeaderのボタン押下
    ''' </summary>
    ''' <param name="F102F">Mainの帳票に対応したフォーム設定</param>
    Sub F102Sho( _
        ByRef F102F As F102F, _
        ByRef frm As F100F _
        )

        Dim ErrPoint As Integer
        ErrPoint = 5
        Dim Cap1 As String
        Cap1 = "リンク設定 起動中"
        ' PBar is called with -1 to start (with a step value and caption), with 4 between stages
        ' and with 1 at the end; F102Fun follows the same sequence around saving.
        Call PBar(-1, ErrPoint, Cap1)

        ErrPoint = 4
        Call PBar(4, 0, "")
        Dim Point_Zero As New Point
        ' A saved location equal to the default Point (0,0) means none was stored, so the form is
        ' centered; otherwise StartPosition is left unchanged here.
        If My.Settings.F102F_Location = Point_Zero Then
            F102F.StartPosition = FormStartPosition.CenterScreen
        End If
        F102F.Icon = My.Resources.ico1001
        Call Font_Size(F102F)
        ErrPoint = 4
        Call PBar(4, 0, "")

        ' The dialog keeps a reference to the calling form and copies its mode, tool, user, record
        ' and bar index; all later queries read these copies rather than frm.
        F102F.frm = frm
        F102F.intMode = frm.intMode
        F102F.intTool = frm.intTool
        F102F.lngUID = frm.lngUID
        F102F.lngMID = frm.lngMID
        F102F.intInd = frm.intInd

        ' The class value is the selection index of ComboBox1 on frmE900; CByte accepts only 0 to
        ' 255, so -1 (nothing selected) raises an OverflowException that is not caught here.
        F102F.bytKub = CByte(frm.frmE900.ComboBox1.SelectedIndex)

        F102F.lng1040 = frm.lng1040
        F102F.lng1041 = frm.lng1041
        F102F.lng1042 = frm.lng1042

        Dim Adodb_Information As New ADODB_Processing.Recordset

        Dim frD(0) As ADODB.Recordset

        Dim dtTerm1 As Date
        Dim dtTerm2 As Date

        Dim JpCalendar As New System.Globalization.JapaneseCalendar()

        Dim JpCulture As New System.Globalization.CultureInfo("ja-JP")

        Dim sql As String

        ' tin000 stores the tool number offset by 20 (intTool 3 gives 23); the same offset is used
        ' for t_0101, t_0102 and t_0104. Values are concatenated directly into the SQL text.
        sql = "" _
              & SQL_SELECT_FROM("t_0102") _
              & " WHERE tin000 = " & CStr(F102F.intTool + 20) _
              & " AND int000 = " & F102F.lngUID _
              & " AND tin001 = " & F102F.bytKub _
              & " AND int001 = " & F102F.lngMID _
              & ""

        If Adodb_Information.Open( _
        My.Settings.ADODB_ConnectionClass, _
        frD(0), _
        sql, _
        ADODB.CursorTypeEnum.adOpenForwardOnly, _
        ADODB.LockTypeEnum.adLockReadOnly, _
         -1) = True Then
            Try
                ' The period is written only when a row exists; otherwise Label1 keeps its current
                ' text and only the bracketed grid values below are appended.
                If (frD(0).BOF = False) And (frD(0).EOF = False) Then
                    dtTerm1 = CDate(frD(0).Fields("dat010").Value)
                    dtTerm2 = CDate(frD(0).Fields("dat011").Value)
                    ' A format containing "gg" asks for an era name, which needs the Japanese
                    ' calendar on a ja-JP culture; the other branch formats with the current
                    ' culture. LongDatePattern only affects the standard "D" format.
                    If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                        JpCulture.DateTimeFormat.Calendar = JpCalendar
                        JpCulture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                        F102F.Label1.Text = "期間 (" & dtTerm1.ToString(My.Settings.S100F_date_format, JpCulture) & ")-(" _
                            & dtTerm2.ToString(My.Settings.S100F_date_format, JpCulture) & ") "
                    Else
                        F102F.Label1.Text = "期間 (" & dtTerm1.ToString(My.Settings.S100F_date_format) & ")-(" _
                            & dtTerm2.ToString(My.Settings.S100F_date_format) & ") "
                    End If

                    ' The label then reads like "期間 (start)-(end)  {vch010}"; F102Lin builds its
                    ' dropdown entries in the same layout.
                    F102F.Label1.Text = F102F.Label1.Text & " {" & frD(0).Fields("vch010").Value & "}"

                    ' The period is also stored on the dialog; these fields keep their default
                    ' values when no row was found.
                    F102F.dat010 = CDate(frD(0).Fields("dat010").Value)
                    F102F.dat011 = CDate(frD(0).Fields("dat011").Value)

                End If
            Catch ex As Exception
                ' A conversion failure, such as a null date field, is logged and the dialog still
                ' opens; Finally always closes frD(0).
                Call Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                Adodb_Information.Close(frD(0))
            End Try
        Else
            Call Log(2, Adodb_Information.Exception, EventLogEntryType.Warning)
        End If

        Dim BarAll As Bar_Parameter
        ' BarArray_Get fills BarAll for bar index intInd; its lngRow picks the row of the caller's
        ' active sheet whose columns 5, 6 and 7 are shown in brackets.
        frm.BarArray_Get(frm.intInd, BarAll)

        F102F.Label1.Text = F102F.Label1.Text & "[" & frm.FpSpread1.ActiveSheet.GetValue(BarAll.lngRow, 5) & "] "
        F102F.Label1.Text = F102F.Label1.Text & "[" & frm.FpSpread1.ActiveSheet.GetValue(BarAll.lngRow, 6) & "] "
        F102F.Label1.Text = F102F.Label1.Text & "[" & frm.FpSpread1.ActiveSheet.GetValue(BarAll.lngRow, 7) & "]"

        ErrPoint = 4
        Call PBar(4, 0, "")

        ' The grid arrays are reset to (0, 0) before F100Tdb configures FpSpread4 for table 104
        ' (100 + Tool_Table); the dialog opens whether or not F100Tdb and F102Lin succeed.
        Call F102F.GridArray_ReDim(0, 0)

        Dim Tool_Table As Short
        Tool_Table = 4

        Dim C_SheetInfo As Control_Setting

        C_SheetInfo.bytKub = 0
        C_SheetInfo.lngTbl = 100 + Tool_Table
        C_SheetInfo.lngRec = 0
        C_SheetInfo.lngFie = 0

        If F100Tdb(F102F, F102F.FpSpread4, Tool_Table, F102F.intTool, F102F.lngUID, "", C_SheetInfo) = True Then
        End If
        ErrPoint = 4
        Call PBar(4, 0, "")

        ' Font_Size runs a second time, after the grid has been configured and before its rows are
        ' loaded.
        Call Font_Size(F102F)

        If F102Lin(F102F) = True Then
        End If
        ErrPoint = 4
        Call PBar(4, 0, "")

        Call PBar(1, 0, "")

        ' ShowDialog blocks until the dialog closes, so the progress display is ended before it.
        F102F.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns True when the dialog is cancelled with unsaved changes and the user answers No,
    ''' or when saving the changes fails. Every other path returns the default False.
    ''' </summary>
    Function F102Fun(ByRef frm As F102F) As Boolean
        ' intCancel = 0 is the confirm path: unsaved changes (intChange = -1) are written with
        ' F102Put, and on success the progress display is ended and False is returned.
        If frm.intCancel = 0 Then

            If frm.intChange = -1 Then
                Call PBar(-1, 2, frm.Text & " 保存中")
                Call PBar(4, 0, "")
                ' On a save failure the progress display is closed before returning True, so it
                ' does not stay open.
                If F102Put(frm) = False Then
                    Call PBar(1, 0, "")
                    Return True
                End If
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")
            End If

        Else
            If frm.intChange = -1 Then
                ' Button2 (No) is the default, so pressing Enter keeps the edits. vbYes and vbNo
                ' share their numeric values with DialogResult.Yes and No, which is what makes the
                ' comparison below work.
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    ' Yes falls through to the default False and the changes are discarded.
                    Case vbYes
                    Case vbNo
                        Return True
                End Select
            End If
        End If
    End Function


    ''' <summary>
    ''' Fills the grid in two passes; it logs and returns False on the first query or read failure,
    ''' and returns True only when both passes complete.
    ''' </summary>
    Function F102Lin(ByRef frm As F102F) As Boolean
        Dim Wk_tin000 As Short
        Dim Wk_int000 As Integer
        Dim Wk_int001 As Integer
        Dim Wk_int002 As Integer
        Dim Wk_tin001 As Byte

        Dim Adodb_Information As New ADODB_Processing.Recordset

        Dim SQL As String
        Dim frD(2) As ADODB.Recordset

        Dim dtTerm1 As Date
        Dim dtTerm2 As Date
        Dim Term As String

        Dim JpCalendar As New System.Globalization.JapaneseCalendar()

        Dim JpCulture As New System.Globalization.CultureInfo("ja-JP")

        Wk_tin000 = frm.intTool
        Wk_int000 = frm.lngUID
        Wk_int001 = frm.lngMID
        Wk_tin001 = frm.bytKub

        ' Column 5 gets a dropdown; EditorValue.Text makes the cell hold the chosen item's text
        ' rather than its ItemData entry.
        Dim cmb As FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim Col5 As FarPoint.Win.Spread.Column = frm.FpSpread4.Sheets(0).Columns(5)
        cmb = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        cmb.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.Text

        ' aryItems and aryItemData are always appended together, so index i of the display text
        ' matches index i of the record key.
        Dim aryItems As New ArrayList
        Dim aryItemData As New ArrayList

        ' Wk_tin001 already holds frm.bytKub at this point, both here and in the t_0101 query.
        ' The record itself is excluded by int001 <>
        ' lngMID, so it never appears as a choice.
        SQL = "" _
              & SQL_SELECT_FROM("t_0102") _
              & " WHERE tin000 = " & CStr(Wk_tin000 + 20) _
              & " AND int000 = " & Wk_int000 _
              & " AND tin001 = " & Wk_tin001 _
              & " AND int001 <> " & Wk_int001 _
              & " ORDER BY int001" _
              & ""

        If Adodb_Information.Open( _
        My.Settings.ADODB_ConnectionClass, _
        frD(1), _
        SQL, _
        ADODB.CursorTypeEnum.adOpenForwardOnly, _
        ADODB.LockTypeEnum.adLockReadOnly, _
         -1) = True Then
            Try
                ' frD(1) stays open while frD(2) is opened and closed once per t_0102 row, which
                ' is why they use separate slots.
                If (Adodb_Information.MoveFirst(frD(1))) Then
                    Do Until frD(1).EOF = True

                        ' Wk_int001 is overwritten with this row's int002, which becomes the
                        ' int001 looked up in t_0101; that is why the current record's key is read
                        ' from frm.lngMID again for the t_0104 query.
                        Wk_int001 = CInt(frD(1).Fields("int002").Value)

                        dtTerm1 = CDate(frD(1).Fields("dat010").Value)
                        dtTerm2 = CDate(frD(1).Fields("dat011").Value)

                        If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                            JpCulture.DateTimeFormat.Calendar = JpCalendar
                            JpCulture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"

                            Term = "(" & dtTerm1.ToString(My.Settings.S100F_date_format, JpCulture) & ")" _
                                & "-" _
                                & "(" & dtTerm2.ToString(My.Settings.S100F_date_format, JpCulture) & ")" _
                                & " "
                        Else
                            Term = "(" & dtTerm1.ToString(My.Settings.S100F_date_format) & ")" _
                                & "-" _
                                & "(" & dtTerm2.ToString(My.Settings.S100F_date_format) & ")" _
                                & " "
                        End If

                        ' Term repeats Label1's period and vch010 layout, e.g. "(start)-(end)
                        ' {text} ", and the t_0101 values are appended to it in brackets.
                        Term = Term & "{" & frD(1).Fields("vch010").Value & "} "

                        SQL = "" _
                              & SQL_SELECT_FROM("t_0101") _
                              & " WHERE tin000 = " & CStr(Wk_tin000 + 20) _
                              & " AND int000 = " & Wk_int000 _
                              & " AND tin001 = " & Wk_tin001 _
                              & " AND int001 = " & Wk_int001 _
                              & ""

                        If Adodb_Information.Open( _
                        My.Settings.ADODB_ConnectionClass, _
                        frD(2), _
                        SQL, _
                        ADODB.CursorTypeEnum.adOpenForwardOnly, _
                        ADODB.LockTypeEnum.adLockReadOnly, _
                         -1) = True Then
                            Try

                                If (frD(2).BOF = False) And (frD(2).EOF = False) Then

                                    ' Only t_0101 rows whose sin010 is -1 become choices; a
                                    ' missing t_0101 row or any other value skips this t_0102 row.
                                    If frD(2).Fields("sin010").Value = -1 Then

                                        aryItems.Add(Term _
                                                     & "[" & frD(2).Fields("vch010").Value & "] [" _
                                                     & frD(2).Fields("vch011").Value & "] [" _
                                                     & frD(2).Fields("vch012").Value & "]" _
                                                     )
                                        ' The stored key is t_0102's int001 as a string, not the
                                        ' int002 used for the t_0101 lookup.
                                        aryItemData.Add(frD(1).Fields("int001").Value.ToString())
                                    End If

                                End If
                            Catch ex As Exception
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                                ' Returning here still runs both Finally blocks, closing frD(2)
                                ' and then frD(1); on any failure the dropdown is never assigned.
                                Return False
                            Finally
                                Adodb_Information.Close(frD(2))
                            End Try
                        Else
                            Call Log(2, Adodb_Information.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        frD(1).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Adodb_Information.Close(frD(1))
            End Try
        Else
            Call Log(4, Adodb_Information.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' The lists are assigned only after the whole loop succeeds; with no qualifying rows the
        ' dropdown gets empty lists.
        cmb.Items = CType(aryItems.ToArray(GetType(System.String)), String())   '此処
        cmb.ItemData = CType(aryItemData.ToArray(GetType(System.String)), String())   '此処
        Col5.CellType = cmb
        Col5 = Nothing

        Wk_int002 = frm.lngMID

        ' SpreadDT4 is cleared before reloading, so rows from an earlier load do not remain.
        Call frm.SpreadDT4.Clear()

        Wk_tin001 = frm.bytKub

        ' The saved rows are those whose int002 equals the current record (lngMID), ordered by
        ' int001; F102Put deletes and rewrites exactly this set.
        SQL = "" _
              & SQL_SELECT_FROM("t_0104") _
              & " WHERE tin000 = " & CStr(Wk_tin000 + 20) _
              & " AND int000 = " & Wk_int000 _
              & " AND tin001 = " & Wk_tin001 _
              & " AND int002 = " & Wk_int002 _
              & " ORDER BY int001" _
              & ""

        If Adodb_Information.Open( _
        My.Settings.ADODB_ConnectionClass, _
        frD(0), _
        SQL, _
        ADODB.CursorTypeEnum.adOpenForwardOnly, _
        ADODB.LockTypeEnum.adLockReadOnly, _
         -1) = True Then
            Try

                If (Adodb_Information.MoveFirst(frD(0))) Then

                    Do Until frD(0).EOF = True
                        Dim r As DataRow
                        r = frm.SpreadDT4.NewRow

                        ' Each sheet column's DataField names both the DataTable column and the
                        ' recordset field; a name missing from either raises an exception, which
                        ' is logged and makes the method return False.
                        For Each clm As FarPoint.Win.Spread.Column In frm.FpSpread4.Sheets(0).Columns
                            r(clm.DataField) = frD(0).Fields(clm.DataField).Value
                        Next clm

                        frm.SpreadDT4.Rows.Add(r)

                        frD(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Call Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Adodb_Information.Close(frD(0))
            End Try
        Else
            Call Log(6, Adodb_Information.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' One unbound row is appended below the data and labelled "*"; F102Del never removes this
        ' last row.
        frm.FpSpread4.Sheets(0).AddUnboundRows(frm.FpSpread4.Sheets(0).RowCount, 1)
        frm.FpSpread4.Sheets(0).SetRowLabel(frm.FpSpread4.Sheets(0).RowCount - 1, 0, "*")

        Return True
    End Function

    ''' <summary>
    ''' Saves by replacement: it deletes every t_0104 row for the current record, then inserts one
    ''' row per SpreadDT4 row.
    ''' </summary>
    Function F102Put(ByRef frm As F102F) As Boolean

        Dim ADODB_Execute As New ADODB_Processing.Command
        Dim Adodb_Information As New ADODB_Processing.Recordset

        Dim Wk_tin000 As Short
        Dim Wk_int000 As Integer
        Dim Wk_int001 As Integer
        Dim Wk_tin001 As Byte

        Dim SQL As String
        Dim frD(0) As ADODB.Recordset

        Dim C_ColName As System.Data.DataColumn
        Dim C_Data As Object
        Dim C_Row As Integer
        Dim C_Clm As Integer

        Wk_tin000 = frm.intTool
        Wk_int000 = frm.lngUID
        Wk_int001 = frm.lngMID

        Wk_tin001 = frm.bytKub

        ADODB_Execute.CommandType = ADODB.CommandTypeEnum.adCmdText

        ' int002 holds the record key lngMID, matching the set F102Lin loads. The delete runs on
        ' its own, and if a later insert fails this method does not restore the deleted rows.
        ADODB_Execute.CommandText = "" _
            & "DELETE FROM t_0104" _
            & " WHERE tin000 = " & CStr(Wk_tin000 + 20) _
            & " AND int000 = " & CStr(Wk_int000) _
            & " AND tin001 = " & CStr(Wk_tin001) _
            & " AND int002 = " & CStr(Wk_int001) _
            & ""

        If ADODB_Execute.Execute( _
                                 My.Settings.ADODB_ConnectionClass, _
                                 Nothing, _
                                 0, _
                                 Nothing, _
                                 ADODB.ExecuteOptionEnum.adOptionUnspecified) = True Then

        Else
            Call Log(1, ADODB_Execute.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' A dynamic, optimistic cursor is used so that AddNew and Update can write through the
        ' recordset; no WHERE clause is added because the recordset only receives inserts.
        SQL = SQL_SELECT_FROM("t_0104")

        If Adodb_Information.Open( _
            My.Settings.ADODB_ConnectionClass, _
            frD(0), _
            SQL, _
            ADODB.CursorTypeEnum.adOpenDynamic, _
            ADODB.LockTypeEnum.adLockOptimistic, _
             -1) = True Then
            Try
                ' With zero DataTable rows the loop does not run, and the record is left with no
                ' t_0104 rows.
                For C_Row = 0 To (frm.SpreadDT4.Rows.Count - 1) '行数取得

                    If (Adodb_Information.AddNew(frD(0))) Then

                        For C_Clm = 0 To (frm.SpreadDT4.Columns.Count - 1) '列数取得
                            C_ColName = frm.SpreadDT4.Columns(C_Clm)
                            C_Data = frm.SpreadDT4.Rows(C_Row).Item(C_Clm)
                            ' Columns are matched by name, so every SpreadDT4 column must exist as
                            ' a field in t_0104; nothing in this method sets tin000, int000,
                            ' tin001 or int002 itself.
                            frD(0).Fields(C_ColName.ColumnName).Value = C_Data
                        Next C_Clm

                        ' These ten fields are set to 0 on every saved row, whatever the grid
                        ' held.
                        frD(0).Fields("int020").Value = 0
                        frD(0).Fields("int021").Value = 0
                        frD(0).Fields("int022").Value = 0
                        frD(0).Fields("int023").Value = 0
                        frD(0).Fields("int024").Value = 0
                        frD(0).Fields("int025").Value = 0
                        frD(0).Fields("int026").Value = 0
                        frD(0).Fields("int027").Value = 0
                        frD(0).Fields("sin020").Value = 0
                        frD(0).Fields("sin021").Value = 0

                        If (Adodb_Information.Update(frD(0))) Then

                        Else
                            Call Log(2, Adodb_Information.Exception, EventLogEntryType.Warning)
                            ' A failed Update is cancelled and the method stops; rows already
                            ' inserted earlier in this loop stay written.
                            Adodb_Information.CancelUpdate(frD(0))
                            Return False
                        End If
                    Else
                        Call Log(3, Adodb_Information.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next
            Catch ex As Exception
                Call Log(4, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Adodb_Information.Close(frD(0))
            End Try
        Else
            Call Log(5, Adodb_Information.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Deletes the chosen rows from the sheet only, leaving the database to F102Put, and always
    ''' returns True.
    ''' </summary>
    Function F102Del(ByRef frm As F102F) As Boolean

        Dim Wk_ClmNow As Integer
        Dim Wk_RowNow As Integer

        With frm.FpSpread4

            Wk_RowNow = .Sheets(0).ActiveRowIndex
            Wk_ClmNow = .Sheets(0).ActiveColumnIndex

            ' In ExtendedSelect mode every selected range is deleted; in any other mode only the
            ' active row is.
            If .Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                Dim rng As FarPoint.Win.Spread.Model.CellRange
                Dim sels As FarPoint.Win.Spread.Model.CellRange() = .Sheets(0).GetSelections
                ' Ranges are sorted by start row in descending order, so removing a lower block
                ' never shifts the start index of a range still to be processed.
                Array.Sort(sels, Function(a As FarPoint.Win.Spread.Model.CellRange, b As FarPoint.Win.Spread.Model.CellRange) b.Row.CompareTo(a.Row))
                For Each rng In sels
                    ' The last sheet row is the "*" entry row and must survive, so only selections
                    ' starting above it are removed, bottom first, and each stops before it.
                    If rng.Row < (.Sheets(0).RowCount - 1) Then
                        ' Example: with RowCount 6 (rows 0 to 4 hold data, row 5 is "*"), a range
                        ' starting at row 4 with 3 rows removes Min(3, 6 - 1 - 4) = 1 row.
                        .Sheets(0).RemoveRows(rng.Row, Math.Min(rng.RowCount, .Sheets(0).RowCount - 1 - rng.Row))
                    End If
                Next
            Else
                ' The active row is removed only if it lies above the "*" row.
                If Wk_RowNow < (.Sheets(0).RowCount - 1) Then
                    .Sheets(0).RemoveRows(Wk_RowNow, 1)
                End If
            End If

        End With

        ' intChange is set even when nothing was removed, so on close F102Fun will save or ask for
        ' confirmation.
        frm.intChange = -1

        Return True

    End Function


End Module
