' Fills the form's first list view with the comment rows that belong to one record, then reselects
' the row last stored for this machine. The common table first confirms that the record exists.
' The comment table then supplies its rows in int000 order, and each row becomes one list item. In
' the first data mode, an unsearched row takes its column values from attribute tables chosen by
' registry settings. When both a search text and a search column are set, a row is listed only if
' that column's text matches. One recordset helper serves every query, each recordset is closed in
' its Finally block, and each failure is logged with its own code.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module T000B
    
    ''' <summary>
    ''' strKey carries the record in its text: the first two characters are a prefix reused in every
    ''' item key, the second character is the tool number in data mode 1, and everything from the
    ''' third character is the record number. For example, "01123" gives tool 1 and record 123. frm
    ''' is late-bound and must expose ListView, Combo, intData, intTool and Name. intMode 0 also
    ''' restores the stored selection.
    ''' </summary>
    Public Sub T000Lst(ByRef frm As Object, ByRef intMode As Short, ByRef strKey As String)

        ' con stays Nothing unless the form name is T000F or T200F.
        Dim con As ADODB.Connection = Nothing
        Dim rcd As New ADODB_Processing.Recordset
        ' rec(0) holds the common row and rec(1) the comment rows. rec(2) is reused, first for
        ' every attribute lookup and then for the selection lookup, and it is closed after each
        ' use before it is opened again.
        Dim rec(2) As ADODB.Recordset
        Dim strCoa As String = ""
        Dim lvw As ListView = frm.ListView(0)
        Dim strSin As String = ""
        Dim strCom As String = ""
        ' intMon is the search column number, or -1 when no column is chosen. intWid walks the
        ' list columns.
        Dim intTool, intData, intMon, intWid As Short
        Dim k As Integer
        Dim cbInd As ComboItem
        Dim itmLvw As ListViewItem
        Dim strFie, strVal, strSea, strWhe, strKey0 As String
        Dim datFie As Date
        ' k_new is the number of the attribute table (t_0031 to t_0037), and it also picks the
        ' value column read from that table.
        Dim k_new As Integer
        Dim culture As System.Globalization.CultureInfo
        ' The Japanese culture and calendar are applied only when the configured date format
        ' contains the era specifier "gg".
        Dim jpCalendar As System.Globalization.JapaneseCalendar

        jpCalendar = New System.Globalization.JapaneseCalendar
        culture = New System.Globalization.CultureInfo("ja-JP")

        strSea = Trim(frm.Combo(0).Text)
        ' A Short compared with True converts True to -1, so this branch runs when nothing is
        ' selected, and intMon becomes -1.
        If frm.Combo(1).SelectedIndex = True Then
            intMon = frm.Combo(1).SelectedIndex
        Else
            ' Otherwise the selected entry's Number names the column, rather than its position in
            ' the list.
            cbInd = frm.Combo(1).SelectedItem
            intMon = cbInd.Number
        End If

        intData = frm.intData
        ' intData picks the table family. Mode 0 uses t_0000 for the common row and t_0009 for the
        ' stored selection, and mode 1 uses t_1000 and t_1009. Any other value leaves the table
        ' names empty.
        Select Case intData
            Case 0
                intTool = frm.intTool
                strCom = "t_0000"
                strCoa = "t_0009"
            Case 1
                ' In mode 1 the tool number comes from the key's second character, and the text
                ' converts to Short, so "01123" gives 1.
                intTool = Mid(strKey, 2, 1)
                strCom = "t_1000"
                strCoa = "t_1009"
        End Select

        ' The connection depends on which form called this method.
        Select Case frm.Name
            Case "T000F" : con = My.Settings.ADODB_ConnectionClass
            Case "T200F" : con = My.Settings.ADODB_ConnectionClass_Other
        End Select

        '----------------------------------------------------------------------------------------- Common Table
        strWhe = SQL_SELECT_FROM(strCom) & " WHERE " & _
                 "tin000 = " & intTool & " AND " & _
                 "int000 = " & Mid(strKey, 3)

        ' Mid(strKey, 3) is spliced into the SQL unquoted, so it must be numeric text. Open
        ' returns False when the query fails, and that case is logged as warning 10 with nothing
        ' listed.
        If rcd.Open(con, rec(0), strWhe, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                ' Everything below runs only when the common row exists. Otherwise the list and
                ' its selection are left as they are.
                If rec(0).BOF = False And rec(0).EOF = False Then
                    '------------------------------------------------------------------------------- Comment Table
                    Select Case intData
                        Case 0 : strCom = "t_0020"
                        Case 1 : strCom = "t_1010"
                    End Select

                    ' The comment query takes the rows whose int001 is the record number. int000 >
                    ' 0 leaves out row 0, and the ordering fixes the order in which items are
                    ' appended.
                    strWhe = SQL_SELECT_FROM(strCom) & " WHERE " & _
                             "tin000 = " & intTool & " AND " & _
                             "int000 > 0 AND " & _
                             "int001 = " & Mid(strKey, 3) & _
                             " ORDER BY int000"

                    If rcd.Open(con, rec(1), strWhe, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            ' When MoveFirst fails, for instance because there are no comment
                            ' rows, no items are added, but the selection restore below still
                            ' runs.
                            If rcd.MoveFirst(rec(1)) Then
                                Do While rec(1).EOF = False
                                    ' The item key is the two-character prefix plus the comment
                                    ' number, so "01" and 7 give "017". The same key is used as
                                    ' the item's Name, for the duplicate check and for the
                                    ' selection restore.
                                    strKey0 = Left(strKey, 2) & rec(1).Fields("int000").Value
                                    ' With Or, either an empty search text or no chosen column is
                                    ' enough to list the row without filtering.
                                    If Len(strSea) = 0 Or intMon = -1 Then
                                        itmLvw = New ListViewItem
                                        itmLvw.Name = strKey0
                                        Select Case intData
                                            Case 0
                                                ' In mode 0 the main text comes from table t_0036,
                                                ' whose value column is vch010.
                                                k_new = 36
                                                strFie = T000Fie(intData, 0)
                                                ' The registry value under the product's list key,
                                                ' named by T000Fie, is the int001 id to look up in
                                                ' the attribute table. "-" marks a column that is
                                                ' turned off. A missing value gives Nothing, which
                                                ' has length 0 and so leaves the cell blank.
                                                strVal = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\list", strFie, Nothing)
                                                If strVal = "-" Then strVal = ""
                                                If Len(strVal) Then
                                                    ' Format pads the table number to four digits, so 36
                                                    ' gives t_0036. The row is matched on tool, comment
                                                    ' number, tin001 = 0 and the registry id.
                                                    strWhe = SQL_SELECT_FROM("t_" & VB6.Format(k_new, "0000")) & " WHERE " & _
                                                             "tin000 = " & intTool & " AND " & _
                                                             "int000 = " & rec(1).Fields("int000").Value & " AND " & _
                                                             "tin001 = 0 AND " & _
                                                             "int001 = " & strVal
                                                    If rcd.Open(con, rec(2), strWhe, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                                        Try
                                                            If rec(2).EOF = False And rec(2).BOF = False Then
                                                                ' Choose is 1-based, so the index is k_new - 29: 31
                                                                ' gives mon010, 32 gives dat010, 36 gives vch010 and
                                                                ' 37 gives tex010.
                                                                strFie = Choose(k_new - 30 + 1, "tin010", "mon010", "dat010", "sin010", "int010", "ima010", "vch010", "tex010", "rea010")
                                                                If IsDBNull(rec(2).Fields(strFie).Value) = False Then
                                                                    Select Case Left(strFie, 3)
                                                                        Case "dat"
                                                                            datFie = CDate(rec(2).Fields(strFie).Value)
                                                                            ' With "gg" in the format, the ja-JP culture is
                                                                            ' switched to the Japanese calendar so the era name
                                                                            ' and era year are printed. Without it, the format
                                                                            ' is applied with the current culture.
                                                                            If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                                                culture.DateTimeFormat.Calendar = jpCalendar
                                                                                culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                                                strFie = datFie.ToString(My.Settings.S100F_date_format, culture)
                                                                            Else
                                                                                strFie = datFie.ToString(My.Settings.S100F_date_format)
                                                                            End If
                                                                        Case "mon"
                                                                            ' "#,#0" adds group separators and keeps at least
                                                                            ' one digit, so 1234567 gives "1,234,567" and 0
                                                                            ' gives "0".
                                                                            strFie = VB6.Format(rec(2).Fields(strFie).Value, "#,#0")
                                                                        Case Else
                                                                            strFie = rec(2).Fields(strFie).Value
                                                                    End Select
                                                                Else
                                                                    strFie = ""
                                                                End If
                                                            Else
                                                                strFie = ""
                                                            End If
                                                        Catch ex As Exception
                                                            Call Log(1, ex.Message, EventLogEntryType.Error)
                                                            strFie = ""
                                                        Finally
                                                            ' Closing rec(2) here lets the column loop reopen it
                                                            ' for the next lookup.
                                                            rcd.Close(rec(2))
                                                        End Try
                                                    Else
                                                        ' A failed query also blanks the cell, and it is
                                                        ' logged as warning 2.
                                                        Call Log(2, rcd.Exception, EventLogEntryType.Warning)
                                                        strFie = ""
                                                    End If
                                                Else
                                                    strFie = ""
                                                End If
                                                itmLvw.Text = strFie

                                                ' Subitems 1 to 24 are filled in order. Columns 1–9
                                                ' read vch010 from t_0036, 10–14 read dat010 from
                                                ' t_0032, 15–19 read mon010 from t_0031, and 20–24
                                                ' read tex010 from t_0037.
                                                For intWid = 1 To 24
                                                    Select Case intWid
                                                        Case 0 To 9
                                                            k_new = 36
                                                        Case 10 To 14
                                                            k_new = 32
                                                        Case 15 To 19
                                                            k_new = 31
                                                        Case 20 To 24
                                                            k_new = 37
                                                    End Select
                                                    strFie = T000Fie(intData, intWid)
                                                    ' This is the same registry lookup as the main text,
                                                    ' keyed by this column's T000Fie name, with "-" or a
                                                    ' missing value giving a blank cell.
                                                    strVal = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\list", strFie, Nothing)
                                                    If strVal = "-" Then strVal = ""
                                                    If Len(strVal) Then
                                                        strWhe = SQL_SELECT_FROM("t_" & VB6.Format(k_new, "0000")) & " WHERE " & _
                                                                 "tin000 = " & intTool & " AND " & _
                                                                 "int000 = " & rec(1).Fields("int000").Value & " AND " & _
                                                                 "tin001 = 0 AND " & _
                                                                 "int001 = " & strVal
                                                        If rcd.Open(con, rec(2), strWhe, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                                            Try
                                                                If rec(2).EOF = False And rec(2).BOF = False Then
                                                                    strFie = Choose(k_new - 30 + 1, "tin010", "mon010", "dat010", "sin010", "int010", "ima010", "vch010", "tex010", "rea010")
                                                                    If IsDBNull(rec(2).Fields(strFie).Value) = False Then
                                                                        Select Case Left(strFie, 3)
                                                                            Case "dat"
                                                                                datFie = CDate(rec(2).Fields(strFie).Value)
                                                                                If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                                                    culture.DateTimeFormat.Calendar = jpCalendar
                                                                                    culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                                                    strFie = datFie.ToString(My.Settings.S100F_date_format, culture)
                                                                                Else
                                                                                    strFie = datFie.ToString(My.Settings.S100F_date_format)
                                                                                End If
                                                                            Case "mon"
                                                                                strFie = VB6.Format(rec(2).Fields(strFie).Value, "#,#0")
                                                                            Case Else
                                                                                strFie = rec(2).Fields(strFie).Value
                                                                        End Select
                                                                    Else
                                                                        strFie = ""
                                                                    End If
                                                                Else
                                                                    strFie = ""
                                                                End If
                                                            Catch ex As Exception
                                                                ' An error inside a column lookup is logged as code
                                                                ' 3 and blanks only that cell.
                                                                Call Log(3, ex.Message, EventLogEntryType.Error)
                                                                strFie = ""
                                                            Finally
                                                                rcd.Close(rec(2))
                                                            End Try
                                                        Else
                                                            ' A failed column query is logged as warning 4.
                                                            Call Log(4, rcd.Exception, EventLogEntryType.Warning)
                                                            strFie = ""
                                                        End If
                                                    Else
                                                        strFie = ""
                                                    End If
                                                    ' Every path above sets strFie before it gets here,
                                                    ' so exactly one subitem is added per column and the
                                                    ' 24 columns stay aligned even when lookups miss.
                                                    itmLvw.SubItems.Add(strFie)
                                                Next

                                                ' For tool 0 the image is t5 when the comment row's
                                                ' tin010 is 1 and t1 otherwise. Tool 1 uses t2, and
                                                ' any other tool number sets no image.
                                                Select Case intTool
                                                    Case 0
                                                        If rec(1).Fields("tin010").Value = 1 Then
                                                            itmLvw.ImageKey = "t5"
                                                        Else
                                                            itmLvw.ImageKey = "t1"
                                                        End If
                                                    Case 1
                                                        itmLvw.ImageKey = "t2"
                                                End Select

                                            Case 1
                                                ' Mode 1 reads every column straight from the
                                                ' comment row, without registry settings or
                                                ' attribute tables.
                                                strFie = T000Fie(intData, 0)
                                                If IsDBNull(rec(1).Fields(strFie).Value) = False Then
                                                    strFie = rec(1).Fields(strFie).Value
                                                Else
                                                    strFie = ""
                                                End If
                                                itmLvw.Text = strFie

                                                ' Mode 1 lists five subitems after the main text.
                                                For intWid = 1 To 5
                                                    strFie = T000Fie(intData, intWid)
                                                    If IsDBNull(rec(1).Fields(strFie).Value) = False Then
                                                        Select Case Left(strFie, 3)
                                                            Case "dat"
                                                                datFie = CDate(rec(1).Fields(strFie).Value)
                                                                If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                                    culture.DateTimeFormat.Calendar = jpCalendar
                                                                    culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                                    strFie = datFie.ToString(My.Settings.S100F_date_format, culture)
                                                                Else
                                                                    strFie = datFie.ToString(My.Settings.S100F_date_format)
                                                                End If
                                                            Case "mon"
                                                                strFie = VB6.Format(rec(1).Fields(strFie).Value, "#,#0")
                                                            Case "sin"
                                                                Select Case strFie
                                                                    Case "sin001"
                                                                        ' sin001 is passed through Kind_Get to produce its
                                                                        ' display text.
                                                                        strFie = Kind_Get(rec(1).Fields(strFie).Value)
                                                                End Select
                                                            Case Else
                                                                strFie = rec(1).Fields(strFie).Value
                                                        End Select
                                                    Else
                                                        strFie = ""
                                                    End If
                                                    itmLvw.SubItems.Add(strFie)
                                                Next
                                                Select Case intTool
                                                    Case 0
                                                        ' Mode 1 rows use image o1 for tool 0 and o2 for
                                                        ' tool 1.
                                                        itmLvw.ImageKey = "o1"
                                                    Case 1
                                                        itmLvw.ImageKey = "o2"
                                                End Select
                                        End Select

                                        ' The built item is added only when T000LstSub returns
                                        ' False for its key and the current items. Otherwise it is
                                        ' discarded.
                                        If T000LstSub(strKey0, lvw.Items) = False Then lvw.Items.Add(itmLvw)
                                    Else
                                        ' The search text is compared with column intMon of the
                                        ' comment row itself, in both data modes.
                                        strFie = T000Fie(intData, intMon)
                                        If IsDBNull(rec(1).Fields(strFie).Value) = False Then
                                            ' Unlike the displayed columns, money fields fall to
                                            ' Case Else here and are compared as raw values
                                            ' without separators, so a search for "1,000" does not
                                            ' find 1000.
                                            Select Case Left(strFie, 3)
                                                Case "dat"
                                                    datFie = CDate(rec(1).Fields(strFie).Value)
                                                    If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                        culture.DateTimeFormat.Calendar = jpCalendar
                                                        culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                        strSin = datFie.ToString(My.Settings.S100F_date_format, culture)
                                                    Else
                                                        strSin = datFie.ToString(My.Settings.S100F_date_format)
                                                    End If
                                                Case "sin"
                                                    Select Case strFie
                                                        Case "sin001"
                                                            strSin = Kind_Get(rec(1).Fields(strFie).Value)
                                                    End Select
                                                Case Else
                                                    strSin = rec(1).Fields(strFie).Value
                                            End Select
                                        Else
                                            strSin = ""
                                        End If
                                        ' Like treats *, ?, # and [ ] in the search text as
                                        ' pattern characters, not literals. Case sensitivity
                                        ' follows the module's Option Compare setting. An invalid pattern matches nothing.
                                        If T100B.T100Like(strSin, "*" & strSea & "*") Then
                                            ' A matching row is built like an unsearched one. In
                                            ' mode 0, though, its columns are read straight from
                                            ' the comment row through T000Fie rather than through
                                            ' the registry and the attribute tables.
                                            itmLvw = New ListViewItem
                                            itmLvw.Name = strKey0
                                            Select Case intData
                                                Case 0
                                                    strFie = T000Fie(intData, 0)
                                                    If IsDBNull(rec(1).Fields(strFie).Value) = False Then
                                                        strFie = rec(1).Fields(strFie).Value
                                                    Else
                                                        strFie = ""
                                                    End If
                                                    itmLvw.Text = strFie

                                                    ' The same 24 subitems are filled, each blank when
                                                    ' its field is null, so the column count matches the
                                                    ' unsearched path.
                                                    For intWid = 1 To 24
                                                        strFie = T000Fie(intData, intWid)
                                                        If IsDBNull(rec(1).Fields(strFie).Value) = False Then
                                                            Select Case Left(strFie, 3)
                                                                Case "dat"
                                                                    datFie = CDate(rec(1).Fields(strFie).Value)
                                                                    If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                                        culture.DateTimeFormat.Calendar = jpCalendar
                                                                        culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                                        strFie = datFie.ToString(My.Settings.S100F_date_format, culture)
                                                                    Else
                                                                        strFie = datFie.ToString(My.Settings.S100F_date_format)
                                                                    End If
                                                                Case "mon"
                                                                    strFie = VB6.Format(rec(1).Fields(strFie).Value, "#,#0")
                                                                Case Else
                                                                    strFie = rec(1).Fields(strFie).Value
                                                            End Select
                                                        Else
                                                            strFie = ""
                                                        End If
                                                        itmLvw.SubItems.Add(strFie)
                                                    Next

                                                    ' The image rule is the same as for unsearched mode
                                                    ' 0 rows.
                                                    Select Case intTool
                                                        Case 0
                                                            If rec(1).Fields("tin010").Value = 1 Then
                                                                itmLvw.ImageKey = "t5"
                                                            Else
                                                                itmLvw.ImageKey = "t1"
                                                            End If
                                                        Case 1
                                                            itmLvw.ImageKey = "t2"
                                                    End Select

                                                Case 1
                                                    strFie = T000Fie(intData, 0)
                                                    If IsDBNull(rec(1).Fields(strFie).Value) = False Then
                                                        strFie = rec(1).Fields(strFie).Value
                                                    Else
                                                        strFie = ""
                                                    End If
                                                    itmLvw.Text = strFie

                                                    ' The mode 1 filling is the same as in the
                                                    ' unsearched path, with five subitems.
                                                    For intWid = 1 To 5
                                                        strFie = T000Fie(intData, intWid)
                                                        If IsDBNull(rec(1).Fields(strFie).Value) = False Then
                                                            Select Case Left(strFie, 3)
                                                                Case "dat"
                                                                    datFie = CDate(rec(1).Fields(strFie).Value)
                                                                    If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                                        culture.DateTimeFormat.Calendar = jpCalendar
                                                                        culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                                        strFie = datFie.ToString(My.Settings.S100F_date_format, culture)
                                                                    Else
                                                                        strFie = datFie.ToString(My.Settings.S100F_date_format)
                                                                    End If
                                                                Case "mon"
                                                                    strFie = VB6.Format(rec(1).Fields(strFie).Value, "#,#0")
                                                                Case "sin"
                                                                    Select Case strFie
                                                                        Case "sin001"
                                                                            strFie = Kind_Get(rec(1).Fields(strFie).Value)
                                                                    End Select
                                                                Case Else
                                                                    strFie = rec(1).Fields(strFie).Value
                                                            End Select
                                                        Else
                                                            strFie = ""
                                                        End If
                                                        itmLvw.SubItems.Add(strFie)
                                                    Next
                                                    Select Case intTool
                                                        Case 0
                                                            itmLvw.ImageKey = "o1"
                                                        Case 1
                                                            itmLvw.ImageKey = "o2"
                                                    End Select
                                            End Select

                                            ' Matching rows go through the same duplicate check
                                            ' before they are added.
                                            If T000LstSub(strKey0, lvw.Items) = False Then lvw.Items.Add(itmLvw)
                                        End If
                                    End If
                                    ' An exception while handling any row leaves the loop through
                                    ' the Catch below (code 5), and rows added before it stay in
                                    ' the list.
                                    rec(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Call Log(5, ex.Message, EventLogEntryType.Error)
                        Finally
                            ' rec(1) is closed even after an error, before rec(2) is reused for
                            ' the selection lookup.
                            rcd.Close(rec(1))
                        End Try
                    Else
                        ' A failed comment query is logged as warning 6, and the selection restore
                        ' still runs.
                        Call Log(6, rcd.Exception, EventLogEntryType.Warning)
                    End If

                    ' The record number for the selection lookup is read back from the common row.
                    k = rec(0).Fields("int000").Value

                    ' The stored selection is kept per machine name, with single quotes doubled
                    ' for the SQL literal, and per tool and record.
                    strWhe = SQL_SELECT_FROM(strCoa) & " WHERE " & _
                             "vch000 = '" & Replace(Environment.MachineName, "'", "''") & "' AND " & _
                             "tin000 = " & intTool & " AND " & _
                             "int000 = " & k

                    If rcd.Open(con, rec(2), strWhe, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rec(2).BOF = False And rec(2).EOF = False Then
                                ' Only mode 0 restores the stored selection. Other modes leave the
                                ' current selection unchanged.
                                If intMode = 0 Then
                                    If IsDBNull(rec(2).Fields("int010").Value) = False Then
                                        ' The stored int010 is a comment number, and the key is
                                        ' rebuilt the same way the item keys were built.
                                        strKey0 = Left(strKey, 2) & rec(2).Fields("int010").Value
                                        ' The matching item is selected and every other selected
                                        ' item is cleared, so when no item matches, the list ends
                                        ' up with nothing selected.
                                        For Each itmLvw In lvw.Items
                                            If itmLvw.Name = strKey0 Then
                                                itmLvw.Selected = True
                                            Else
                                                If itmLvw.Selected = True Then
                                                    itmLvw.Selected = False
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            ' Errors while restoring the selection are logged as code 7. rec(2) is
                            ' still closed.
                            Call Log(7, ex.Message, EventLogEntryType.Error)
                        Finally
                            rcd.Close(rec(2))
                        End Try
                    Else
                        ' A failed selection query is logged as warning 8, and the list itself
                        ' stays filled.
                        Call Log(8, rcd.Exception, EventLogEntryType.Warning)
                    End If
                End If
            Catch ex As Exception
                ' Errors that escape the inner blocks, such as reading int000 from the common row,
                ' are logged as code 9.
                Call Log(9, ex.Message, EventLogEntryType.Error)
            Finally
                ' rec(0) stays open during all the nested queries and is closed last.
                rcd.Close(rec(0))
            End Try
        Else
            Call Log(10, rcd.Exception, EventLogEntryType.Warning)
        End If

    End Sub

End Module
