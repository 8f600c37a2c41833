' Builds one data-entry control, or a small group of them, on a tab page of a form at runtime from
' a Control_Setting record, shows a stored value in it, and records it in the form's control
' array. Load_Control_Sub may first add a caption label, then branches on strCon to create and
' place WinForms controls, wiring their events to a new ControlEventSink that holds the form.
' Data-bound combos read their rows through OleDb, and OLE content is written to a temp file and
' converted to an image for display. At the end the parameters are stored at index intInd, and
' intInd is advanced past every index the control used, so the next call starts at the next free
' index.
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module ModuB

    ''' <summary>
    ''' Returns True once the controls are built and the parameters are stored; any exception is
    ''' logged and gives False. Controls created before the failure stay on the form, and intInd is
    ''' then left unchanged because it only advances at the very end. intInd and Con_Set are ByRef:
    ''' the caller sees the advanced index and, for checkbox groups that wrap, a changed
    ''' Con_Set.lngTop. DataValue may be DBNull, which every branch treats as "no stored value".
    ''' </summary>
    Function Load_Control_Sub(ByRef frm As Object, ByRef intTab As Short, ByRef intInd As Short, ByRef intTool As Short, _
            ByRef lngUID As Integer, ByRef lngMID As Integer, ByRef Con_Set As Control_Setting, ByRef DataValue As Object) As Boolean
        ' A new sink is made on each call and given the form. Every handler below points at this
        ' instance, so the controls' delegates keep it alive for as long as the controls exist.
        Dim objFrm As New ControlEventSink
        Dim RecordSets As New ADODB_Processing.Recordset
        objFrm.frm = frm
        Dim Par_Set As Control_Parameter
        Dim Rss(3) As ADODB.Recordset
        ' The Japanese calendar and ja-JP culture are only used by the date branches, to render an
        ' era name and era year when a display format contains "gg".
        Dim CalJP As New System.Globalization.JapaneseCalendar
        Dim CulJP As New System.Globalization.CultureInfo("ja-JP")
        Dim strKub, strRec, strSQL, strCtl, strQry As String
        Dim objLab As System.Windows.Forms.Label
        Dim objCmd As System.Windows.Forms.Button
        Dim objChk As System.Windows.Forms.CheckBox
        Dim objCom As System.Windows.Forms.ComboBox
        Dim cmbCom As System.Windows.Forms.ComboBox
        Dim datCom As System.Data.DataSet, adpCom As System.Data.OleDb.OleDbDataAdapter, cmdCom As System.Data.OleDb.OleDbCommand, cnnCom As System.Data.OleDb.OleDbConnection
        Dim objDat, objTim As System.Windows.Forms.DateTimePicker
        Dim objMsk As System.Windows.Forms.MaskedTextBox
        Dim objNmb As System.Windows.Forms.NumericUpDown
        Dim objTxt As System.Windows.Forms.TextBox
        Dim chkSub As System.Windows.Forms.CheckBox
        Dim picOls As System.Windows.Forms.PictureBox
        Dim pnlOls As System.Windows.Forms.Panel
        Dim stmOls As ADODB.Stream
        Dim lblPto As System.Windows.Forms.Label
        Try

            With frm

                ' A caption label is added only when lngMID is -2, -1 or 0 and intKih is positive.
                ' Other lngMID values get the control without a caption.
                Select Case lngMID
                    Case -2, -1, 0
                        If Con_Set.intKih > 0 Then
                            objLab = New System.Windows.Forms.Label()
                            .Controls.Add(objLab)
                            With objLab
                                ' Setting Parent moves the label from the form's own Controls
                                ' collection onto the chosen tab page. Every branch below adds to
                                ' the form first and then re-parents the same way.
                                .Parent = frm.TabControl2.TabPages(intTab)
                                .Name = Con_Set.strCon & intInd
                                .AutoSize = False
                                ' intBol and intIta are combined with Or as FontStyle flags, so
                                ' bold and italic can both apply. The same font expression is used
                                ' for every control in this method.
                                .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                                ' The caption is the setting's text followed by a full-width
                                ' colon.
                                .Text = Con_Set.strTxt & "："
                                ' The label keeps its default width because AutoSize is off.
                                ' Placing its Left one width before lngLef makes its right edge
                                ' meet the left edge of the control it labels.
                                .Left = Con_Set.lngLef - .Width
                                .Top = Con_Set.lngTop
                                .Visible = True
                            End With
                        End If
                End Select

                ' strCon picks the kind of control. A value not listed is only written to the
                ' console, but parameters are still stored and intInd still advances by one below.
                Select Case Con_Set.strCon
                    Case "command"
                        objCmd = New System.Windows.Forms.Button
                        .Controls.Add(objCmd)
                        With objCmd
                            ' The button click goes to the sink. The Tag set below holds the
                            ' control index, which lets a shared handler tell buttons apart.
                            AddHandler .Click, AddressOf objFrm.Command_Click
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Text = Con_Set.strTxt
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            ' Tag and TabIndex both carry intInd. That ties the control to its
                            ' entry in the form's control array and orders tabbing by index.
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(objCmd, Con_Set.strTxt)
                            .BringToFront()
                            .Top = Con_Set.lngTop
                            .Visible = True
                            .Width = Con_Set.lngWid
                        End With


                    Case "label"
                        objLab = New System.Windows.Forms.Label()
                        .Controls.Add(objLab)
                        With objLab
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .AutoSize = False
                            ' The label gets the window background colour, so it reads as a
                            ' display field and not as a caption.
                            .BackColor = System.Drawing.SystemColors.Window
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Tag = intInd
                            .Text = Con_Set.strTxt
                            .Left = Con_Set.lngLef
                            .Top = Con_Set.lngTop
                            .Height = Con_Set.lngHei
                            ' The label is drawn three pixels wider than lngWid.
                            .Width = Con_Set.lngWid + 3
                            .BringToFront()
                            .Visible = True
                        End With

                    ' One checkbox is made per ";"-terminated item in the "value" property. Each
                    ' item is one bit of DataValue: the first item is bit 0 (1), the second bit 1
                    ' (2), and so on.
                    Case "checkbox"
                        ' ocxIdx numbers the checkboxes from intInd upward for names and tab
                        ' order. ocxDat is the running left position, and intVlu is the bit number
                        ' of the current item.
                        Dim ocxIdx As Short = intInd
                        Dim ocxDat As Integer = Con_Set.lngLef
                        Dim intVlu As Short = 0
                        ' strCtl holds the list that has not been consumed yet. Text after the
                        ' last ";" is never turned into a checkbox, so "A;B" gives only "A".
                        strCtl = PropertyGet(Con_Set.strPro, "value")
                        Do While InStr(strCtl, ";") > 0
                            strSQL = Left(strCtl, InStr(strCtl, ";") - 1)
                            chkSub = New System.Windows.Forms.CheckBox()
                            .Controls.Add(chkSub)
                            With chkSub
                                AddHandler .GotFocus, AddressOf objFrm.CheckBox_GotFocus
                                AddHandler .CheckedChanged, AddressOf objFrm.CheckBox_CheckedChanged
                                .Parent = frm.TabControl2.TabPages(intTab)
                                .Name = Con_Set.strCon & ocxIdx
                                ' AutoSize is on, so after the text is set .Width is the width the
                                ' caption needs. The layout step at the end of the loop depends on
                                ' this.
                                .AutoSize = True
                                .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                                .Text = strSQL
                                .Height = Con_Set.lngHei
                                ' Wraps to a new row when the next start position is past the
                                ' right edge lngLef + lngWid. Example: lngLef 100, lngWid 200,
                                ' boxes 60 wide: starts go 100, 163, 226, 289, then 352 > 300, so
                                ' the fifth box starts at 100 one row lower. Only the start is
                                ' tested, so a box may extend past the edge.
                                If ocxDat > Con_Set.lngLef + Con_Set.lngWid Then
                                    ocxDat = Con_Set.lngLef
                                    ' Con_Set is ByRef, so the row shift stays in the caller's
                                    ' setting as well as in this loop.
                                    Con_Set.lngTop += Con_Set.lngHei
                                End If
                                .Left = ocxDat
                                ' Every box in the group has Tag intInd, the index of the group's
                                ' single parameter entry, while Name and TabIndex use the box's
                                ' own ocxIdx.
                                .Tag = intInd
                                .TabIndex = ocxIdx
                                frm.ToolTip.SetToolTip(chkSub, Con_Set.strTxt)
                                .Top = Con_Set.lngTop
                                If Not IsDBNull(DataValue) Then
                                    ' Tests the bit for this item. With items "A;B;C;" and
                                    ' DataValue 5 (binary 101), A (1) and C (4) are checked and B
                                    ' (2) is not.
                                    .Checked = DataValue And 2 ^ intVlu
                                Else
                                    .Checked = False
                                End If
                                .BringToFront()
                                .Visible = True
                                ' Moves the next box three pixels past this one's auto-sized
                                ' width.
                                ocxDat += .Width + 3
                            End With
                            intVlu += 1
                            ocxIdx += 1
                            strCtl = Mid(strCtl, InStr(strCtl, ";") + 1)
                        Loop


                    Case "combo"
                        objCom = New System.Windows.Forms.ComboBox()
                        .Controls.Add(objCom)
                        With objCom
                            AddHandler .GotFocus, AddressOf objFrm.Combo_GotFocus
                            AddHandler .SelectedIndexChanged, AddressOf objFrm.Combo_SelectedIndexChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            ' DropDownList allows only list entries, so the value is always one of
                            ' the Numbers added below.
                            .DropDownStyle = ComboBoxStyle.DropDownList
                            .Width = Con_Set.lngWid
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Left = Con_Set.lngLef
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(objCom, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            Dim itmTmp As ComboItem
                            ' The first entry carries Number 0. A stored 0 therefore selects it,
                            ' and it stands for "no option chosen".
                            .Items.Add(New ComboItem("未設定", 0))
                            strCtl = PropertyGet(Con_Set.strPro, "value")
                            Dim ocxIdx As Short = 0
                            Do While InStr(strCtl, ";") > 0
                                strSQL = Left(strCtl, InStr(strCtl, ";") - 1)
                                ' Each further item gets a power-of-two Number in list order.
                                ' "X;Y;Z;" gives X=1, Y=2, Z=4 at indices 1 to 3, using the same
                                ' bit numbering as the checkbox group.
                                .Items.Add(New ComboItem(strSQL, 2 ^ ocxIdx))
                                ocxIdx += 1
                                strCtl = Mid(strCtl, InStr(strCtl, ";") + 1)
                            Loop
                            ' Selects the first item whose Number equals DataValue. Example:
                            ' DataValue 2 selects index 2, item Y above. A value that matches no
                            ' Number leaves nothing selected.
                            If Not IsDBNull(DataValue) Then
                                For ocxIdx = 0 To .Items.Count - 1
                                    itmTmp = .Items(ocxIdx)
                                    If itmTmp.Number = DataValue Then
                                        .SelectedIndex = ocxIdx
                                        Exit For
                                    End If
                                Next
                            End If
                        End With


                    ' An editable combo: the list only offers suggestions, and any typed text is
                    ' accepted and kept as Text.
                    Case "combo_edit"
                        cmbCom = New System.Windows.Forms.ComboBox()
                        .Controls.Add(cmbCom)
                        With cmbCom
                            AddHandler .GotFocus, AddressOf objFrm.ComboEdit_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ComboEdit_TextChanged
                            AddHandler .SelectedValueChanged, AddressOf objFrm.ComboEdit_SelectedValueChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .DropDownStyle = ComboBoxStyle.DropDown
                            .Width = Con_Set.lngWid
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Left = Con_Set.lngLef
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(cmbCom, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            strCtl = PropertyGet(Con_Set.strPro, "maxlength")
                            ' A missing maxlength falls back to "0". The string is converted on
                            ' assignment, and 0 means the control applies no explicit length
                            ' limit.
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .MaxLength = strCtl
                            strCtl = PropertyGet(Con_Set.strPro, "value")
                            Do While InStr(strCtl, ";") > 0
                                strSQL = Left(strCtl, InStr(strCtl, ";") - 1)
                                ' Items are plain strings here, not ComboItem, because the value
                                ' kept is the text itself and not a bit number.
                                .Items.Add(strSQL)
                                strCtl = Mid(strCtl, InStr(strCtl, ";") + 1)
                            Loop
                            If Not IsDBNull(DataValue) Then
                                ' The stored value is shown as text even if it is not in the list.
                                ' With DBNull the combo stays empty.
                                .Text = DataValue
                            End If
                        End With


                    ' A combo whose list comes from a database table chosen by the "tbl" property.
                    ' The rows are filtered by the "kub" and "rec" properties and bound by column
                    ' names derived from the setting.
                    Case "datacombo"
                        strKub = PropertyGet(Con_Set.strPro, "kub")
                        ' The WHERE clause uses positional "?" markers. OleDb binds parameters by
                        ' order, not by name, so the two AddWithValue calls below must stay in the
                        ' same order as tin000 then int000.
                        strQry = " WHERE tin000 = ? AND"
                        strRec = PropertyGet(Con_Set.strPro, "rec")
                        strQry = strQry & " int000 = ?"
                        strCtl = PropertyGet(Con_Set.strPro, "tbl")
                        ' Each supported table number gets its own SELECT and ORDER BY. Table 2020
                        ' also keeps only rows with int002 = 0. CInt throws on an empty or
                        ' non-numeric tbl, which ends in the Catch.
                        Select Case CInt(strCtl)
                            Case 2000
                                strQry = SQL_SELECT_FROM("t_2000") & strQry & " ORDER BY int001"
                            Case 2010
                                strQry = SQL_SELECT_FROM("t_2010") & strQry & " ORDER BY vch010"
                            Case 2020
                                strQry = SQL_SELECT_FROM("t_2020") & strQry & " AND int002 = 0 ORDER BY int001"
                            Case 2030
                                strQry = SQL_SELECT_FROM("t_2030") & strQry & " ORDER BY int001"
                            Case 2040
                                strQry = SQL_SELECT_FROM("t_2040") & strQry & " ORDER BY int001"
                            Case 2050
                                strQry = SQL_SELECT_FROM("t_2050") & strQry & " ORDER BY int001"
                        End Select
                        ' A new connection is built from S000B.S000Cnn() for this combo alone.
                        ' Fill opens and closes it by itself when it is not already open.
                        cnnCom = New System.Data.OleDb.OleDbConnection(S000B.S000Cnn())
                        cmdCom = cnnCom.CreateCommand
                        cmdCom.CommandText = strQry
                        ' Val turns the property text into a number, so empty or non-numeric text
                        ' is sent as 0.
                        cmdCom.Parameters.AddWithValue("@tin000", Val(strKub))
                        cmdCom.Parameters.AddWithValue("@int000", Val(strRec))
                        adpCom = New System.Data.OleDb.OleDbDataAdapter(cmdCom)
                        datCom = New System.Data.DataSet()
                        ' The result table is named "t_" plus the tbl text, for example "t_2010".
                        ' The DataSource lookup below uses the same name.
                        adpCom.Fill(datCom, "t_" & strCtl)
                        cmbCom = New System.Windows.Forms.ComboBox()
                        .Controls.Add(cmbCom)
                        With cmbCom
                            AddHandler .GotFocus, AddressOf objFrm.DataCombo_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.DataCombo_TextChanged
                            AddHandler .SelectedValueChanged, AddressOf objFrm.DataCombo_SelectedValueChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .DropDownStyle = ComboBoxStyle.DropDown
                            ' The bound column name comes from strGet, not from strPro like the
                            ' other properties of this control.
                            strCtl = PropertyGet(Con_Set.strGet, "boundcolumn")
                            .ValueMember = strCtl
                            .Width = Con_Set.lngWid
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "field")
                            ' Turns a numeric field code into a column name. The thousands digit
                            ' selects a prefix and the remainder becomes a three-digit suffix.
                            ' Example: "4002" gives 4002 \ 1000 + 1 = 5, the fifth prefix "int",
                            ' and 4002 Mod 1000 = 2 formatted "002", so "int002".
                            strSQL = Choose(CInt(strCtl) \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(CInt(strCtl) Mod 1000, "000")
                            .DisplayMember = strSQL
                            strCtl = PropertyGet(Con_Set.strPro, "maxlength")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .MaxLength = strCtl
                            strCtl = PropertyGet(Con_Set.strPro, "tbl")
                            ' The binding is set after ValueMember and DisplayMember, so the combo
                            ' already knows which columns to use when the rows arrive.
                            .DataSource = datCom.Tables("t_" & strCtl)
                            .Tag = intInd
                            .TabIndex = intInd
                            ' Text is assigned after DataSource, so the stored value, or an empty
                            ' string, replaces whatever item the new binding selected.
                            If Not IsDBNull(DataValue) Then
                                .Text = DataValue
                            Else
                                .Text = ""
                            End If
                            frm.ToolTip.SetToolTip(cmbCom, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                        End With


                    ' A date picker whose checkbox shows whether a date is stored. The display
                    ' format can hold a "?" year placeholder, resolved from the application's date
                    ' format setting.
                    Case "imdate"
                        objDat = New System.Windows.Forms.DateTimePicker()
                        .Controls.Add(objDat)
                        With objDat
                            AddHandler .GotFocus, AddressOf objFrm.ImDate_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImDate_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .CalendarFont = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "maxdate")
                            ' With no maxdate or mindate property the range falls back to
                            ' 9998/12/31 and 1753/01/01, the widest span a DateTimePicker accepts.
                            ' The strings are converted to dates on assignment.
                            If Len(strCtl) = 0 Then strCtl = "9998/12/31"
                            .MaxDate = strCtl
                            strCtl = PropertyGet(Con_Set.strPro, "mindate")
                            If Len(strCtl) = 0 Then strCtl = "1753/01/01"
                            .MinDate = strCtl
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(objDat, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .ShowCheckBox = True
                            ' The range is set before Value, so a stored date is checked against
                            ' it. A date outside the range throws, and the Catch then returns
                            ' False.
                            If Not IsDBNull(DataValue) Then
                                .Checked = True
                                .Value = DataValue
                            Else
                                ' Unchecking the picker marks "no date". Value keeps the picker's
                                ' default, which the era formatting below still reads.
                                .Checked = False
                            End If
                            strCtl = PropertyGet(Con_Set.strPro, "displayformat")
                            ' An empty format takes the application setting as is. A "?" is
                            ' replaced by the setting's year style: "gg yy" if it uses eras,
                            ' "yyyy" if it uses four digits, otherwise "yy". Example: "?/MM/dd"
                            ' with a "yyyy/MM/dd" setting becomes "yyyy/MM/dd".
                            If Len(strCtl) = 0 Then
                                strCtl = My.Settings.S100F_date_format
                            ElseIf InStr(strCtl, "?") > 0 Then
                                If InStr(My.Settings.S100F_date_format, "gg") > 0 Then
                                    strCtl = Left(strCtl, InStr(strCtl, "?") - 1) & "gg yy" & Mid(strCtl, InStr(strCtl, "?") + 1)
                                ElseIf InStr(My.Settings.S100F_date_format, "yyyy") > 0 Then
                                    strCtl = Left(strCtl, InStr(strCtl, "?") - 1) & "yyyy" & Mid(strCtl, InStr(strCtl, "?") + 1)
                                Else
                                    strCtl = Left(strCtl, InStr(strCtl, "?") - 1) & "yy" & Mid(strCtl, InStr(strCtl, "?") + 1)
                                End If
                            End If
                            .Format = DateTimePickerFormat.Custom
                            ' For era formats the era and year are fixed into the format as
                            ' literal text, taken from the current Value in the Japanese calendar.
                            ' The rest of the format is added after Substring(5), which removes
                            ' the first five characters, so the format must begin with "gg yy".
                            If strCtl.IndexOf("gg") > -1 Then
                                CulJP.DateTimeFormat.Calendar = CalJP
                                CulJP.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                .CustomFormat = .Value.ToString("gg yy", CulJP) & strCtl.Substring(5)
                            Else
                                .CustomFormat = strCtl
                            End If
                            .BringToFront()
                            .Visible = True
                            ' Width is set last, after the picker has been placed and made
                            ' visible.
                            .Width = Con_Set.lngWid
                        End With


                    ' Builds a date picker and a time picker side by side for one stored value,
                    ' each half of lngWid wide. The date half repeats the imdate setup above.
                    Case "imdate_imtime"
                        objDat = New System.Windows.Forms.DateTimePicker()
                        .Controls.Add(objDat)
                        With objDat
                            AddHandler .GotFocus, AddressOf objFrm.ImDateImTimeDate_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImDateImTimeDate_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            ' The names use the fixed prefixes "imdate" and "imtime" and not
                            ' strCon, so both halves share index intInd in their names.
                            .Name = "imdate" & intInd
                            .CalendarFont = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "maxdate")
                            If Len(strCtl) = 0 Then strCtl = "9998/12/31"
                            .MaxDate = strCtl
                            strCtl = PropertyGet(Con_Set.strPro, "mindate")
                            If Len(strCtl) = 0 Then strCtl = "1753/01/01"
                            .MinDate = strCtl
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(objDat, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .ShowCheckBox = True
                            If Not IsDBNull(DataValue) Then
                                .Checked = True
                                .Value = DataValue
                            Else
                                .Checked = False
                            End If
                            strCtl = PropertyGet(Con_Set.strPro, "displayformat")
                            If Len(strCtl) = 0 Then
                                strCtl = My.Settings.S100F_date_format
                            ElseIf InStr(strCtl, "?") > 0 Then
                                If InStr(My.Settings.S100F_date_format, "gg") > 0 Then
                                    strCtl = Left(strCtl, InStr(strCtl, "?") - 1) & "gg yy" & Mid(strCtl, InStr(strCtl, "?") + 1)
                                ElseIf InStr(My.Settings.S100F_date_format, "yyyy") > 0 Then
                                    strCtl = Left(strCtl, InStr(strCtl, "?") - 1) & "yyyy" & Mid(strCtl, InStr(strCtl, "?") + 1)
                                Else
                                    strCtl = Left(strCtl, InStr(strCtl, "?") - 1) & "yy" & Mid(strCtl, InStr(strCtl, "?") + 1)
                                End If
                            End If
                            .Format = DateTimePickerFormat.Custom
                            If strCtl.IndexOf("gg") > -1 Then
                                CulJP.DateTimeFormat.Calendar = CalJP
                                CulJP.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                .CustomFormat = .Value.ToString("gg yy", CulJP) & strCtl.Substring(5)
                            Else
                                .CustomFormat = strCtl
                            End If
                            .BringToFront()
                            .Visible = True
                            ' Half of lngWid. Integer division rounds the result to a whole pixel
                            ' width.
                            .Width = Con_Set.lngWid / 2
                            ' strCtl briefly holds the date picker's right edge as text. It
                            ' becomes the time picker's Left below, before strCtl is reused for
                            ' the time format.
                            strCtl = .Left + .Width
                        End With

                        objTim = New System.Windows.Forms.DateTimePicker()
                        .Controls.Add(objTim)
                        With objTim
                            AddHandler .GotFocus, AddressOf objFrm.ImDateImTimeTime_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImDateImTimeTime_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = "imtime" & intInd
                            .Left = strCtl
                            strCtl = PropertyGet(Con_Set.strPro, "timedisplayformat")
                            If Len(strCtl) = 0 Then strCtl = My.Settings.S100F_time_format
                            .Format = DateTimePickerFormat.Custom
                            ' The time format comes from "timedisplayformat", or else from the
                            ' application's time format setting.
                            .CustomFormat = strCtl
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            .Tag = intInd
                            ' The time half takes the next tab stop. The extra index is reserved
                            ' at the end by advancing intInd twice for this control.
                            .TabIndex = intInd + 1
                            frm.ToolTip.SetToolTip(objTim, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .ShowCheckBox = True
                            If Not IsDBNull(DataValue) Then
                                .Checked = True
                                ' Both halves get the same stored value: the date picker shows its
                                ' date part and this one shows its time part.
                                .Value = DataValue
                            Else
                                .Checked = False
                            End If
                            .BringToFront()
                            .Visible = True
                            .Width = Con_Set.lngWid / 2
                        End With

                    Case "immask"
                        objMsk = New System.Windows.Forms.MaskedTextBox()
                        .Controls.Add(objMsk)
                        With objMsk
                            AddHandler .GotFocus, AddressOf objFrm.ImMask_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImMask_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            strCtl = PropertyGet(Con_Set.strPro, "format")
                            ' The default mask is ten "&" characters, meaning ten required
                            ' characters of any kind.
                            If Len(strCtl) = 0 Then strCtl = "&&&&&&&&&&"
                            .Mask = strCtl
                            ' IncludePrompt keeps prompt characters in Text, so unfilled positions
                            ' stay in the value read back from the control.
                            .TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePrompt
                            .Width = Con_Set.lngWid
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            strCtl = PropertyGet(Con_Set.strPro, "imemode")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            ' The "imemode" property is a number converted to the ImeMode enum. A
                            ' missing value gives 0.
                            .ImeMode = CShort(strCtl)
                            .Left = Con_Set.lngLef
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(objMsk, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            If Not IsDBNull(DataValue) Then
                                .Text = DataValue
                            Else
                                .Text = ""
                            End If
                            .BringToFront()
                            .Visible = True
                        End With


                    ' A numeric up-down paired with a small checkbox laid over it. A DBNull value
                    ' disables the number box and leaves the checkbox unchecked.
                    Case "imnumber"
                        objNmb = New System.Windows.Forms.NumericUpDown()
                        .Controls.Add(objNmb)
                        With objNmb
                            AddHandler .DoubleClick, AddressOf objFrm.ImNumber_DoubleClick
                            AddHandler .GotFocus, AddressOf objFrm.ImNumber_GotFocus
                            AddHandler .KeyUp, AddressOf objFrm.ImNumber_KeyUp
                            AddHandler .MouseUp, AddressOf objFrm.ImNumber_MouseUp
                            AddHandler .ValueChanged, AddressOf objFrm.ImNumber_ValueChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            ' The display format is only inspected, never applied as a pattern: a
                            ' "," turns on thousands separators, and the digits after "." set
                            ' DecimalPlaces.
                            strCtl = PropertyGet(Con_Set.strPro, "displayformat")
                            If Len(strCtl) = 0 Then strCtl = "####0"
                            If strCtl.IndexOf(",") > -1 Then
                                .ThousandsSeparator = True
                            End If
                            If strCtl.IndexOf(".") > -1 Then
                                ' Counts the characters after the dot. Example: "#,##0.00" has
                                ' length 8 and the dot at index 5, so 8 - 5 - 1 = 2 decimal
                                ' places.
                                .DecimalPlaces = strCtl.Length - strCtl.IndexOf(".") - 1
                            End If
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "maxvalue")
                            If Len(strCtl) = 0 Then strCtl = "99999"
                            ' The limits default to -99999 and 99999. They are set before Text, so
                            ' a stored value is checked against them.
                            .Maximum = strCtl
                            strCtl = PropertyGet(Con_Set.strPro, "minvalue")
                            If Len(strCtl) = 0 Then strCtl = "-99999"
                            .Minimum = strCtl
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(objNmb, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            If Not IsDBNull(DataValue) Then
                                .Enabled = True
                                ' The stored value is written through Text, not Value, and the box
                                ' is enabled only when a value exists.
                                .Text = DataValue
                            Else
                                .Enabled = False
                            End If
                            .TextAlign = HorizontalAlignment.Right
                            .BringToFront()
                            .Visible = True
                            .Width = Con_Set.lngWid
                        End With

                        chkSub = New System.Windows.Forms.CheckBox()
                        .Controls.Add(chkSub)
                        With chkSub
                            AddHandler .GotFocus, AddressOf objFrm.ImNumberCheckBox_GotFocus
                            AddHandler .CheckedChanged, AddressOf objFrm.ImNumberCheckBox_CheckedChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            ' The checkbox is named "checkbox" plus the same index as the number
                            ' box it belongs to.
                            .Name = "checkbox" & intInd
                            .AutoSize = True
                            .Height = Con_Set.lngHei
                            ' Offset four pixels right and down from the number box's corner, and
                            ' brought to the front after it, so the box sits inside the number
                            ' control's area.
                            .Left = Con_Set.lngLef + 4
                            ' A negative Tag marks this as the companion checkbox and still
                            ' identifies the index: intInd 7 gives -8, and intInd 0 gives -1, so
                            ' it never collides with a positive Tag or 0.
                            .Tag = -intInd - 1
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(chkSub, Con_Set.strTxt)
                            .Top = Con_Set.lngTop + 4
                            If Not IsDBNull(DataValue) Then
                                .Checked = True
                            Else
                                .Checked = False
                            End If
                            .BringToFront()
                            .Visible = True
                        End With


                    ' A single-line text box. The "imemode" and "maxlength" properties default to
                    ' 0 when missing.
                    Case "imtext"
                        objTxt = New System.Windows.Forms.TextBox()
                        .Controls.Add(objTxt)
                        With objTxt
                            AddHandler .GotFocus, AddressOf objFrm.ImText_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImText_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "imemode")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .ImeMode = CShort(strCtl)
                            strCtl = PropertyGet(Con_Set.strPro, "maxlength")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .MaxLength = strCtl
                            .Tag = intInd
                            .TabIndex = intInd
                            If Not IsDBNull(DataValue) Then
                                .Text = DataValue
                            Else
                                .Text = ""
                            End If
                            frm.ToolTip.SetToolTip(objTxt, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            .Width = Con_Set.lngWid
                        End With


                    ' A text box with an 18-pixel "_" button to its right. The two share lngWid
                    ' when it is wider than 18.
                    Case "imtext_command"
                        objTxt = New System.Windows.Forms.TextBox()
                        .Controls.Add(objTxt)
                        With objTxt
                            AddHandler .GotFocus, AddressOf objFrm.ImTextCommand_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImTextCommand_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "imemode")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .ImeMode = CShort(strCtl)
                            strCtl = PropertyGet(Con_Set.strPro, "maxlength")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .MaxLength = strCtl
                            .Tag = intInd
                            .TabIndex = intInd
                            If Not IsDBNull(DataValue) Then
                                .Text = DataValue
                            Else
                                .Text = ""
                            End If
                            frm.ToolTip.SetToolTip(objTxt, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            ' 18 pixels are taken from the width for the button. When lngWid is 18
                            ' or less the text box keeps the full width and the button overlaps or
                            ' follows it.
                            If Con_Set.lngWid - 18 > 0 Then
                                .Width = Con_Set.lngWid - 18
                            Else
                                .Width = Con_Set.lngWid
                            End If
                            ' The text box's right edge is kept as text in strCtl and becomes the
                            ' button's Left.
                            strCtl = .Left + .Width
                        End With

                        objCmd = New System.Windows.Forms.Button
                        .Controls.Add(objCmd)
                        With objCmd
                            ' The button's Tag is the text box's index, so its click handler can
                            ' find the matching text box.
                            AddHandler .Click, AddressOf objFrm.ImTextCommand_Click
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = "command" & intInd
                            .Left = strCtl
                            .Tag = intInd
                            .Text = "_"
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            .Width = 18
                        End With


                    ' Same as imtext but multiline, so lngHei sets the visible height of several
                    ' lines.
                    Case "imtext_multi"
                        objTxt = New System.Windows.Forms.TextBox()
                        .Controls.Add(objTxt)
                        With objTxt
                            AddHandler .GotFocus, AddressOf objFrm.ImTextMulti_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImTextMulti_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Multiline = True
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "imemode")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .ImeMode = CShort(strCtl)
                            strCtl = PropertyGet(Con_Set.strPro, "maxlength")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .MaxLength = strCtl
                            .Tag = intInd
                            .TabIndex = intInd
                            If Not IsDBNull(DataValue) Then
                                .Text = DataValue
                            Else
                                .Text = ""
                            End If
                            frm.ToolTip.SetToolTip(objTxt, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            .Width = Con_Set.lngWid
                        End With


                    ' Multiline version of the text-plus-button pair. It uses the same 18-pixel
                    ' split and right-edge placement.
                    Case "imtext_multi_command"
                        objTxt = New System.Windows.Forms.TextBox()
                        .Controls.Add(objTxt)
                        With objTxt
                            AddHandler .GotFocus, AddressOf objFrm.ImTextMultiCommand_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImTextMultiCommand_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Multiline = True
                            .Height = Con_Set.lngHei
                            .Left = Con_Set.lngLef
                            strCtl = PropertyGet(Con_Set.strPro, "imemode")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .ImeMode = CShort(strCtl)
                            strCtl = PropertyGet(Con_Set.strPro, "maxlength")
                            If Len(strCtl) = 0 Then strCtl = "0"
                            .MaxLength = strCtl
                            .Tag = intInd
                            .TabIndex = intInd
                            If Not IsDBNull(DataValue) Then
                                .Text = DataValue
                            Else
                                .Text = ""
                            End If
                            frm.ToolTip.SetToolTip(objTxt, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            If Con_Set.lngWid - 18 > 0 Then
                                .Width = Con_Set.lngWid - 18
                            Else
                                .Width = Con_Set.lngWid
                            End If
                            strCtl = .Left + .Width
                        End With

                        objCmd = New System.Windows.Forms.Button
                        .Controls.Add(objCmd)
                        With objCmd
                            AddHandler .Click, AddressOf objFrm.ImTextMultiCommand_Click
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = "command" & intInd
                            .Left = strCtl
                            .Tag = intInd
                            .Text = "_"
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            .Width = 18
                        End With


                    ' A stand-alone time picker. Its format is "displayformat", or else the
                    ' application's time format setting, and its checkbox marks whether a time is
                    ' stored.
                    Case "imtime"
                        objTim = New System.Windows.Forms.DateTimePicker()
                        .Controls.Add(objTim)
                        With objTim
                            AddHandler .GotFocus, AddressOf objFrm.ImTime_GotFocus
                            AddHandler .TextChanged, AddressOf objFrm.ImTime_TextChanged
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = Con_Set.strCon & intInd
                            strCtl = PropertyGet(Con_Set.strPro, "displayformat")
                            If Len(strCtl) = 0 Then strCtl = My.Settings.S100F_time_format
                            .Format = DateTimePickerFormat.Custom
                            .CustomFormat = strCtl
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Left = Con_Set.lngLef
                            .Height = Con_Set.lngHei
                            .Tag = intInd
                            .TabIndex = intInd
                            frm.ToolTip.SetToolTip(objTim, Con_Set.strTxt)
                            .Top = Con_Set.lngTop
                            .ShowCheckBox = True
                            If Not IsDBNull(DataValue) Then
                                .Checked = True
                                .Value = DataValue
                            Else
                                .Checked = False
                            End If
                            .BringToFront()
                            .Visible = True
                            .Width = Con_Set.lngWid
                        End With


                    ' Shows a stored binary document as an image. A picture box sits inside a
                    ' disabled panel, a label on top takes the mouse events and the context menu,
                    ' and a "_" button sits to the right.
                    Case "ole_command"
                        picOls = New System.Windows.Forms.PictureBox
                        .Controls.Add(picOls)
                        With picOls
                            .Name = Con_Set.strCon & intInd
                            .Tag = intInd
                            .TabIndex = intInd
                            ' The picture box is placed at 0,0 because it is re-parented into the
                            ' panel below, so its position is relative to the panel.
                            .Top = 0
                            .Left = 0
                            .Height = Con_Set.lngHei
                            .Width = Con_Set.lngWid
                            .Visible = True
                        End With

                        pnlOls = New System.Windows.Forms.Panel()
                        .Controls.Add(pnlOls)
                        With pnlOls
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = "ole_panel" & intInd
                            .BringToFront()
                            .Tag = intInd
                            .Left = Con_Set.lngLef
                            .Height = Con_Set.lngHei
                            .Top = Con_Set.lngTop
                            .Width = Con_Set.lngWid - 18
                            ' The panel is disabled so the picture inside takes no input; clicks
                            ' are handled by the label on top.
                            .Enabled = False
                            .Visible = True
                            ' The panel's right edge, lngLef + lngWid - 18, is where the button
                            ' goes.
                            strCtl = .Left + .Width
                        End With
                        picOls.Parent = pnlOls

                        lblPto = New System.Windows.Forms.Label()
                        .Controls.Add(lblPto)
                        With lblPto
                            AddHandler .Click, AddressOf objFrm.OleCommandLabel_Click
                            AddHandler .DoubleClick, AddressOf objFrm.OleCommandLabel_DoubleClick
                            AddHandler .MouseDown, AddressOf objFrm.OleCommandLabel_MouseDown
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = "ole_label" & intInd
                            ' The label uses a context menu owned by form N100F, so that form's
                            ' default instance is accessed here.
                            .ContextMenuStrip = My.Forms.N100F.p09
                            .AutoSize = False
                            .Font = New System.Drawing.Font(Con_Set.strNam, Con_Set.intSiz, Con_Set.intBol Or Con_Set.intIta)
                            .Tag = intInd
                            .Left = Con_Set.lngLef
                            .Height = Con_Set.lngHei
                            .Top = Con_Set.lngTop
                            .Width = Con_Set.lngWid - 18
                            ' A stored value is written byte for byte to "temp<index>.xls" under
                            ' the temp folder, in a subfolder named after GlobB.Manufacturer and
                            ' the product name, overwriting any earlier file. ExcelToShape then
                            ' turns it into "temp<index>.jpg", which is loaded into the picture
                            ' box.
                            If Not IsDBNull(DataValue) Then
                                stmOls = New ADODB.Stream()
                                stmOls.Type = StreamTypeEnum.adTypeBinary
                                stmOls.Open()
                                stmOls.Write(DataValue)
                                stmOls.SaveToFile(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".xls", SaveOptionsEnum.adSaveCreateOverWrite)
                                stmOls.Close()
                                stmOls = Nothing
                                If ExcelToShape("temp" & intInd) = True Then
                                    picOls.Load(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".jpg")
                                    ' In both outcomes the label is hidden once a value is stored.
                                    ' Only on success does the picture box receive an image;
                                    ' otherwise any image it holds is disposed and cleared.
                                    .Visible = False
                                Else
                                    If Not picOls.Image Is Nothing Then
                                        picOls.Image.Dispose()
                                        picOls.Image = Nothing
                                    End If
                                    .Visible = False
                                End If
                            Else
                                ' With no stored value the label shows the text from OLE_Msg. A
                                ' leftover temp file for this index is deleted, so an earlier
                                ' document is not picked up later.
                                .Text = OLE_Msg()
                                .BringToFront()
                                If FileExist(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".xls") = True Then
                                    System.IO.File.Delete(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".xls")
                                End If
                            End If
                        End With
                        frm.ToolTip.SetToolTip(lblPto, Con_Set.strTxt)

                        objCmd = New System.Windows.Forms.Button
                        .Controls.Add(objCmd)
                        With objCmd
                            AddHandler .Click, AddressOf objFrm.OleCommandButton_Click
                            .Parent = frm.TabControl2.TabPages(intTab)
                            .Name = "command" & intInd
                            .Left = strCtl
                            .Tag = intInd
                            .Text = "_"
                            .Top = Con_Set.lngTop
                            .BringToFront()
                            .Visible = True
                            .Width = 18
                        End With


                    Case Else
                        Console.WriteLine(intInd & " " & Con_Set.strCon)

                End Select

            End With 'frm

            ' The control's parameters are copied from the setting together with the call's tool,
            ' user, mode and tab values. Position, size and font are not kept.
            Par_Set.intTool = intTool
            Par_Set.lngUID = lngUID
            Par_Set.lngMID = lngMID
            Par_Set.intTab = intTab
            Par_Set.bytKub = Con_Set.bytKub
            Par_Set.lngTbl = Con_Set.lngTbl
            Par_Set.lngRec = Con_Set.lngRec
            Par_Set.lngFie = Con_Set.lngFie
            Par_Set.strTxt = Con_Set.strTxt
            Par_Set.strCon = Con_Set.strCon
            Par_Set.strPro = Con_Set.strPro
            Par_Set.strGet = Con_Set.strGet
            Par_Set.strPut = Con_Set.strPut
            Par_Set.strSet = Con_Set.strSet
            ' The entry is stored at the control's first index before intInd moves on. A checkbox
            ' group and a date/time pair therefore have one entry at their first index.
            frm.ControlArray_Set(intInd, Par_Set)

            ' Advances intInd past every index this control used, growing the form's control array
            ' one slot at a time: once per ";"-terminated checkbox item, twice for a date/time
            ' pair, once for the rest. Example: intInd 5 with "A;B;C;" ends at 8.
            Select Case Con_Set.strCon
                Case "checkbox"
                    strCtl = PropertyGet(Con_Set.strPro, "value")
                    ' Re-walks the same "value" list as the checkbox branch, so the number of
                    ' reserved indices matches the number of checkboxes created.
                    Do While InStr(strCtl, ";") > 0
                        strSQL = Left(strCtl, InStr(strCtl, ";") - 1)
                        intInd += 1
                        frm.ControlArray_ReDim(intInd)
                        strCtl = Mid(strCtl, InStr(strCtl, ";") + 1)
                    Loop
                Case "imdate_imtime"
                    intInd += 1
                    frm.ControlArray_ReDim(intInd)
                    intInd += 1
                    frm.ControlArray_ReDim(intInd)
                Case Else
                    intInd += 1
                    frm.ControlArray_ReDim(intInd)
            End Select

            ' Reached only when every step above succeeded.
            Load_Control_Sub = True

        Catch ex As Exception
            ' The failure is logged at level 1 as an error with only the exception message, and
            ' the caller learns of it through the False result.
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            Load_Control_Sub = False
        End Try

    End Function

End Module
