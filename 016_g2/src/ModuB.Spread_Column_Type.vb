' Sets up FarPoint Spread grid columns and combo lists from property strings read with
' PropertyGet. Spread_Column_Type chooses a cell type from GCP.strCon and fills in its options
' from GCP.strPro. For "datacombo" it gets its SQL from Spread_Column_Combobox_SQL and reads the
' item list from the database. Load_MultiColumnComboBox reads column definitions from s_2001 to
' give captions to DataTable columns, drop unwanted ones and size the drop-down list. Both
' database paths open a forward-only, read-only recordset, log failures through GlobB.Log and
' close the recordset in a Finally block.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module ModuB
    ''' <summary>
    ''' Replaces the cell type of column lngCol on the first sheet. Hidden columns and unknown
    ''' strCon values leave the column unchanged. Only the database read is guarded, so a
    ''' non-numeric property passed to CInt, CShort, CDate or CDec raises an exception to the
    ''' caller. When the function does return, the result is True.
    ''' </summary>
    Public Function Spread_Column_Type(ByRef Spread As FarPoint.Win.Spread.FpSpread, ByRef lngCol As Integer, ByRef GCP As GridColumn_Parameter) As Boolean
        Dim objFCT_DB_ADODB As New ADODB_Processing.Recordset
        Dim objRst(3) As ADODB.Recordset
        Dim strRes As String
        Dim strPtn As String
        Dim cbo_bugy As FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim cbo_bugc As FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim lst_lstg As New ArrayList
        Dim lst_lstd As New ArrayList
        Dim cbo_cboc As FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim lst_lstg2 As New ArrayList
        Dim lst_lstg3 As New ArrayList
        Dim exc As Exception
        Dim cdp_datetime As FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim cdo_maskchar As FarPoint.Win.Spread.CellType.MaskCellType
        Dim cdo_imnumber As FarPoint.Win.Spread.CellType.NumberCellType
        Dim cdt_textstr As FarPoint.Win.Spread.CellType.TextCellType
        Dim cdt_textmulti As FarPoint.Win.Spread.CellType.TextCellType
        Dim cdp_imtime As FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim cbt_button As FarPoint.Win.Spread.CellType.ButtonCellType
        With Spread.Sheets(0).Columns(lngCol)
            If .Visible = True Then
                Select Case GCP.strCon
                    Case "checkbox"
                        cbo_bugy = New FarPoint.Win.Spread.CellType.CheckBoxCellType
                        ' Two-state box, so a cell is only checked or unchecked, never
                        ' indeterminate.
                        cbo_bugy.ThreeState = False
                        .CellType = cbo_bugy
                    Case "combo", "combo_edit"
                        cbo_bugc = New FarPoint.Win.Spread.CellType.ComboBoxCellType
                        Select Case GCP.strCon
                            Case "combo"
                                ' A "combo" cell stores the ItemData entry of the chosen item, not
                                ' its displayed text, so the cell value is one of the codes built
                                ' below.
                                cbo_bugc.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.ItemData
                            Case "combo_edit"
                                ' The editable variant keeps typed text as a string; datawidth
                                ' caps its length only when it is set.
                                strRes = PropertyGet(GCP.strPro, "datawidth")
                                If VB.Len(strRes) > 0 Then
                                    cbo_bugc.MaxLength = CInt(strRes)
                                End If
                                cbo_bugc.Editable = True
                                cbo_bugc.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.String
                        End Select
                        ' An empty presentation counts as 0. Only values 2 and 3 fill the item
                        ' list, so with 0, 1, 4 or any other value the combo is set with no items.
                        strRes = PropertyGet(GCP.strPro, "presentation")
                        If VB.Len(strRes) = 0 Then strRes = "0"
                        Select Case CShort(strRes)
                            Case 0 '通常
                            Case 1 '集約
                            Case 2, 3 'グループ
                                lst_lstg = New ArrayList
                                lst_lstd = New ArrayList
                                Select Case GCP.strCon
                                    Case "combo"
                                        ' The first entry is a fixed "unset" item whose data is
                                        ' "0".
                                        lst_lstg.Add("未設定")
                                        lst_lstd.Add("0")
                                        Dim intCnt As Short = 0
                                        strPtn = PropertyGet(GCP.strPro, "value")
                                        ' Each item in "value" must end with a semicolon, and text
                                        ' after the last one is dropped. The data values are
                                        ' powers of two, so "A;B;C;" gives items unset, A, B, C
                                        ' with data 0, 1, 2, 4.
                                        While InStr(strPtn, ";") > 0
                                            lst_lstg.Add(VB.Left(strPtn, InStr(strPtn, ";") - 1))
                                            lst_lstd.Add(CStr(Math.Pow(2, intCnt)))
                                            intCnt = intCnt + 1
                                            strPtn = VB.Mid(strPtn, InStr(strPtn, ";") + 1)
                                        End While
                                        cbo_bugc.Items = CType(lst_lstg.ToArray(GetType(System.String)), String())
                                        cbo_bugc.ItemData = CType(lst_lstd.ToArray(GetType(System.String)), String())
                                    Case "combo_edit"
                                        ' The editable combo gets only the text items, with no
                                        ' unset entry and no ItemData, because its editor value is
                                        ' the typed string.
                                        strPtn = PropertyGet(GCP.strPro, "value")
                                        While InStr(strPtn, ";") > 0
                                            lst_lstg.Add(VB.Left(strPtn, InStr(strPtn, ";") - 1))
                                            strPtn = VB.Mid(strPtn, InStr(strPtn, ";") + 1)
                                        End While
                                        cbo_bugc.Items = CType(lst_lstg.ToArray(GetType(System.String)), String())
                                End Select
                            Case 4
                        End Select
                        ' This is set even when no branch above added items.
                        .CellType = cbo_bugc
                    Case "datacombo"
                        cbo_cboc = New FarPoint.Win.Spread.CellType.ComboBoxCellType
                        ' "datacombo" is an editable string combo whose items are one field of the
                        ' rows returned by Spread_Column_Combobox_SQL.
                        strRes = PropertyGet(GCP.strPro, "datawidth")
                        If VB.Len(strRes) > 0 Then
                            cbo_cboc.MaxLength = CInt(strRes)
                        End If
                        cbo_cboc.Editable = True
                        cbo_cboc.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.String
                        strRes = PropertyGet(GCP.strPro, "field")
                        ' Turns the numeric field code into a column name: the thousands digit
                        ' picks the prefix and the remainder gives three digits. For example, 6010
                        ' gives 6010 \ 1000 + 1 = 7, which is "vch", and 10 formatted as "010", so
                        ' the name is "vch010".
                        strRes = VB.Choose(CInt(strRes) \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") _
                               & VB6.Format(CInt(strRes) Mod 1000, "000")
                        lst_lstg2 = New ArrayList
                        lst_lstg3 = New ArrayList
                        strPtn = Spread_Column_Combobox_SQL(GCP.strPro)
                        ' On an open failure only a warning is logged and the combo ends up with
                        ' an empty list.
                        If objFCT_DB_ADODB.Open(My.Settings.ADODB_ConnectionClass, objRst(0), strPtn, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                If objFCT_DB_ADODB.MoveFirst(objRst(0)) = True Then
                                    While Not objRst(0).EOF = True
                                        ' Null values are skipped and duplicates are kept, so the
                                        ' item count can differ from the row count.
                                        If IsDBNull(objRst(0).Fields(strRes).Value) = False Then
                                            lst_lstg2.Add(CStr(objRst(0).Fields(strRes).Value))
                                        End If
                                        objRst(0).MoveNext()
                                    End While
                                End If
                            Catch ex As Exception
                                ' A read error is logged, and the items gathered before it are
                                ' still used.
                                exc = ex
                                Call GlobB.Log(1, exc.Message, EventLogEntryType.Error)
                            Finally
                                ' The recordset is closed whether or not reading succeeded.
                                objFCT_DB_ADODB.Close(objRst(0))
                            End Try
                        Else
                            Call GlobB.Log(2, objFCT_DB_ADODB.Exception, EventLogEntryType.Warning)
                        End If
                        cbo_cboc.Items = CType(lst_lstg2.ToArray(GetType(System.String)), String())
                        .CellType = cbo_cboc
                    Case "imdate"
                        cdp_datetime = New FarPoint.Win.Spread.CellType.DateTimeCellType
                        cdp_datetime.SpinButton = True
                        strPtn = PropertyGet(GCP.strPro, "displayformat")
                        ' An empty displayformat falls back to the application date format. A "?"
                        ' is a year placeholder that follows that setting: "gg yy" when it shows
                        ' an era, "yyyy" when it has a four-digit year, and "yy" otherwise. For
                        ' example, "?/MM/dd" with setting "yyyy/MM/dd" becomes "yyyy/MM/dd". Only
                        ' the first "?" is replaced.
                        If VB.Len(strPtn) = 0 Then
                            strPtn = My.Settings.S100F_date_format
                        ElseIf InStr(strPtn, "?") > 0 Then
                            If InStr(My.Settings.S100F_date_format, "gg") > 0 Then
                                strPtn = VB.Left(strPtn, InStr(strPtn, "?") - 1) _
                                      & "gg yy" _
                                      & VB.Mid(strPtn, InStr(strPtn, "?") + 1)
                            ElseIf InStr(My.Settings.S100F_date_format, "yyyy") > 0 Then
                                strPtn = VB.Left(strPtn, InStr(strPtn, "?") - 1) _
                                      & "yyyy" _
                                      & VB.Mid(strPtn, InStr(strPtn, "?") + 1)
                            Else
                                strPtn = VB.Left(strPtn, InStr(strPtn, "?") - 1) _
                                      & "yy" _
                                      & VB.Mid(strPtn, InStr(strPtn, "?") + 1)
                            End If
                        End If
                        ' This check runs after the substitution, so an era token from either the
                        ' property or the placeholder switches the cell to the Japanese calendar
                        ' to show era names.
                        If strPtn.IndexOf("gg") > -1 Then
                            cdp_datetime.Calendar = New System.Globalization.JapaneseCalendar
                        End If
                        cdp_datetime.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
                        cdp_datetime.UserDefinedFormat = strPtn
                        cdp_datetime.TimeDefault = Nothing
                        strPtn = PropertyGet(GCP.strPro, "maxdate")
                        ' Empty maxdate and mindate fall back to fixed bounds. CDate parses them
                        ' with the current culture's date rules.
                        If VB.Len(strPtn) = 0 Then strPtn = "9998/12/31"
                        cdp_datetime.MaximumDate = CDate(strPtn)
                        strPtn = PropertyGet(GCP.strPro, "mindate")
                        If VB.Len(strPtn) = 0 Then strPtn = "1753/01/01"
                        cdp_datetime.MinimumDate = CDate(strPtn)
                        cdp_datetime.NullDisplay = ""
                        .CellType = cdp_datetime
                    Case "immask"
                        cdo_maskchar = New FarPoint.Win.Spread.CellType.MaskCellType
                        strPtn = PropertyGet(GCP.strPro, "format")
                        ' The default mask accepts up to ten digits.
                        If VB.Len(strPtn) = 0 Then strPtn = "##########"
                        cdo_maskchar.Mask = strPtn
                        .CellType = cdo_maskchar
                    Case "imnumber"
                        cdo_imnumber = New FarPoint.Win.Spread.CellType.NumberCellType
                        cdo_imnumber.SpinButton = True
                        strPtn = PropertyGet(GCP.strPro, "displayformat")
                        ' The display format is used only as a pattern here. A comma turns on
                        ' thousands separators, and the number of characters after the first "."
                        ' sets the decimal places. For example, "#,##0.00" has length 8 and "." at
                        ' index 5, so 8 - 5 - 1 = 2 places.
                        If strPtn.IndexOf(",") > -1 Then
                            cdo_imnumber.Separator = ","
                            cdo_imnumber.ShowSeparator = True
                        Else
                            cdo_imnumber.ShowSeparator = False
                        End If
                        If strPtn.IndexOf(".") > -1 Then
                            cdo_imnumber.DecimalPlaces = strPtn.Length - strPtn.IndexOf(".") - 1
                        Else
                            cdo_imnumber.DecimalPlaces = 0
                        End If
                        strPtn = PropertyGet(GCP.strPro, "maxvalue")
                        ' Empty bounds default to ten nines either way, parsed as Decimal.
                        If VB.Len(strPtn) = 0 Then strPtn = "9999999999"
                        cdo_imnumber.MaximumValue = CDec(strPtn)
                        strPtn = PropertyGet(GCP.strPro, "minvalue")
                        If VB.Len(strPtn) = 0 Then strPtn = "-9999999999"
                        cdo_imnumber.MinimumValue = CDec(strPtn)
                        cdo_imnumber.NullDisplay = ""
                        .CellType = cdo_imnumber
                    Case "imtext", "imtext_command"
                        cdt_textstr = New FarPoint.Win.Spread.CellType.TextCellType
                        ' The command variant adds a drop-down button to the same text cell.
                        ' maxlength applies only when it is given.
                        If GCP.strCon = "imtext_command" Then
                            cdt_textstr.DropDownButton = True
                        End If
                        strPtn = PropertyGet(GCP.strPro, "maxlength")
                        If VB.Len(strPtn) > 0 Then
                            cdt_textstr.MaxLength = CInt(strPtn)
                        End If
                        .CellType = cdt_textstr
                    Case "imtext_multi", "imtext_multi_command"
                        cdt_textmulti = New FarPoint.Win.Spread.CellType.TextCellType
                        ' Set up the same way as the single-line text cell: the command variant
                        ' adds a drop-down button and maxlength is optional.
                        If GCP.strCon = "imtext_multi_command" Then
                            cdt_textmulti.DropDownButton = True
                        End If
                        strPtn = PropertyGet(GCP.strPro, "maxlength")
                        If VB.Len(strPtn) > 0 Then
                            cdt_textmulti.MaxLength = CInt(strPtn)
                        End If
                        .CellType = cdt_textmulti
                    Case "imtime"
                        cdp_imtime = New FarPoint.Win.Spread.CellType.DateTimeCellType
                        cdp_imtime.SpinButton = True
                        strPtn = PropertyGet(GCP.strPro, "displayformat")
                        ' An empty displayformat falls back to the application time format. The
                        ' allowed range is the whole day, 00:00:00 to 23:59:59.
                        If VB.Len(strPtn) = 0 Then
                            strPtn = My.Settings.S100F_time_format
                        End If
                        cdp_imtime.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
                        cdp_imtime.UserDefinedFormat = strPtn
                        cdp_imtime.DateDefault = Nothing
                        cdp_imtime.MaximumTime = New TimeSpan(23, 59, 59)
                        cdp_imtime.MinimumTime = New TimeSpan(0, 0, 0)
                        cdp_imtime.NullDisplay = ""
                        .CellType = cdp_imtime
                    Case "ole_command"
                        ' A button cell captioned "_" is used for "ole_command" columns.
                        cbt_button = New FarPoint.Win.Spread.CellType.ButtonCellType
                        cbt_button.Text = "_"
                        .CellType = cbt_button
                End Select
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' Trims and titles dtt for a multi-column combo. strCmb supplies kub, tbl and rec, which
    ''' select the s_2001 rows for this combo, ordered by int002. In each row, int002 names a
    ''' DataTable column through the same prefix-and-digits code as above, vch010 is its caption,
    ''' and tex010 holds col and width properties. Columns with a positive width get a caption and
    ''' add to the list width, and those with width 0 are removed. A column named in s_2001 but
    ''' missing from dtt raises an error, which is caught and logged, and that stops further
    ''' processing of rows.
    ''' </summary>
    Public Sub Load_MultiColumnComboBox(ByRef CellType As FarPoint.Win.Spread.CellType.MultiColumnComboBoxCellType, ByRef dtt As DataTable, ByRef strCmb As String)
        Dim bln_dcb As Boolean
        Dim int_clw As Integer
        Dim objFCT_DB_ADODB As New ADODB_Processing.Recordset
        Dim int_cid As Byte
        Dim col As DataColumn
        Dim int_col, int_ctp, int_rec, int_tbn As Integer
        Dim objRst(0) As ADODB.Recordset
        Dim str_col, str_fld As String
        Dim str_res As String = strCmb
        Dim str_sql, str_buf As String
        Dim exc As Exception
        ' kub goes into a Byte, so values outside 0 to 255, or empty or non-numeric kub, tbl or
        ' rec, raise an exception here before any query.
        int_cid = CShort(PropertyGet(str_res, "kub"))
        int_tbn = CInt(PropertyGet(str_res, "tbl"))
        int_rec = CInt(PropertyGet(str_res, "rec"))
        str_sql = SQL_SELECT_FROM("s_2001") _
                & " WHERE tin000 = " & CStr(int_cid) _
                & " AND int000 = " & CStr(int_tbn) _
                & " AND int001 = " & CStr(int_rec) _
                & " ORDER BY int002"
        If objFCT_DB_ADODB.Open(My.Settings.ADODB_ConnectionClass, objRst(0), str_sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If objFCT_DB_ADODB.MoveFirst(objRst(0)) = True Then
                    Do Until objRst(0).EOF = True
                        int_ctp = CInt(objRst(0).Fields("int002").Value)
                        str_buf = CStr(objRst(0).Fields("vch010").Value)
                        ' str_res is reused for each row's own property string once strCmb's
                        ' values have been read.
                        str_res = CStr(objRst(0).Fields("tex010").Value)
                        str_col = PropertyGet(str_res, "col")
                        If VB.Len(str_col) > 0 Then
                            int_col = CInt(str_col)
                            ' A missing or negative col skips the row, leaving its column for the
                            ' cleanup loop below.
                            If int_col >= 0 Then
                                str_fld = VB.Choose(int_ctp \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") _
                                        & VB6.Format(int_ctp Mod 1000, "000")
                                str_col = PropertyGet(str_res, "width")
                                ' A missing width counts as 0, which removes the column.
                                If VB.Len(str_col) = 0 Then str_col = "0"
                                If CInt(str_col) > 0 Then
                                    'page column width
                                    int_clw = int_clw + CInt(str_col)
                                    dtt.Columns(str_fld).Caption = str_buf
                                Else
                                    dtt.Columns.Remove(str_fld)
                                End If
                            End If
                        End If
                        objRst(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                exc = ex
                Call GlobB.Log(1, exc.Message, EventLogEntryType.Error)
            Finally
                objFCT_DB_ADODB.Close(objRst(0))
            End Try
        Else
            Call GlobB.Log(2, objFCT_DB_ADODB.Exception, EventLogEntryType.Warning)
        End If
        ' This is the sum of the positive widths, or 0 when the query fails or no row qualifies.
        CellType.ListWidth = int_clw
        ' Removing a column during For Each would break the enumeration, so each pass removes at
        ' most one column and restarts, until a full pass removes nothing. The pass removes
        ' columns whose caption still looks like a raw field name (six characters with a known
        ' prefix), which usually means no row above retitled them, and the "vchlock" column. For
        ' example, a caption "vch010" is removed and "Name" is kept.
        Do Until bln_dcb = True
            bln_dcb = True
            For Each col In dtt.Columns
                If col.Caption.Length = 6 Then
                    Select Case col.Caption.Substring(0, 3)
                        Case "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea"
                            dtt.Columns.Remove(col.ColumnName)
                            bln_dcb = False
                            Exit For
                    End Select
                ElseIf col.Caption = "vchlock" Then
                    dtt.Columns.Remove(col.ColumnName)
                    bln_dcb = False
                    Exit For
                End If
            Next
        Loop
    End Sub
    ''' <summary>
    ''' Builds the SELECT that lists combo items from table t_&lt;tbl&gt;, filtered by kub on tin000
    ''' and rec on int000. For example, tbl 2010, kub 1 and rec 5 give SQL_SELECT_FROM("t_2010")
    ''' with " WHERE tin000 = 1 AND int000 = 5 ORDER BY vch010". As in Load_MultiColumnComboBox,
    ''' CShort and CInt raise exceptions on empty or non-numeric properties.
    ''' </summary>
    Public Function Spread_Column_Combobox_SQL(ByRef strCmb As String) As String
        Dim int_cid As Byte
        Dim int_rec, int_tbn As Integer
        Dim strRes As String
        Dim strPro As String = strCmb
        int_cid = CShort(PropertyGet(strPro, "kub"))
        int_tbn = CInt(PropertyGet(strPro, "tbl"))
        int_rec = CInt(PropertyGet(strPro, "rec"))
        Select Case int_tbn
            Case 2000
                ' Rows are ordered first by whether int001 is positive, then by its absolute
                ' value, which the IIf expression computes.
                strRes = SQL_SELECT_FROM("t_" & VB6.Format(int_tbn, "0000")) _
                       & " WHERE tin000 = " & CStr(int_cid) _
                       & " AND int000 = " & CStr(int_rec) _
                       & " ORDER BY int001 > 0, IIf(int001 < 0 , 0 - int001, int001)"
            Case 2010
                strRes = SQL_SELECT_FROM("t_" & VB6.Format(int_tbn, "0000")) _
                       & " WHERE tin000 = " & CStr(int_cid) _
                       & " AND int000 = " & CStr(int_rec) _
                       & " ORDER BY vch010"
            ' Tables 2020, 2030 and 2040 share one query and one ordering. Only 2020 adds the
            ' int002 = 0 filter.
            Case 2020, 2030, 2040
                strRes = SQL_SELECT_FROM("t_" & VB6.Format(int_tbn, "0000")) _
                       & " WHERE tin000 = " & CStr(int_cid) _
                       & " AND int000 = " & CStr(int_rec)
                Select Case int_tbn
                    Case 2020
                        strRes = strRes & " AND int002 = 0"
                End Select
                strRes = strRes _
                       & " ORDER BY int001 > 0, IIf(int001 < 0 , 0 - int001, int001)"
            Case Else
                ' Any other table number yields an empty string, which Spread_Column_Type passes
                ' on to Open unchanged.
                strRes = ""
        End Select
        Return strRes
    End Function
End Module
