''' <summary>
''' Shows a modal property dialog for the item selected in a calling form's list, fills it from one
''' database row and writes edits back to that row. V000Sho sets up the dialog according to whether
''' the caller is named "E000F" or "H000F", fills it through V000Get and then shows it. V000Fun runs
''' when the dialog ends and either saves through V000Put or asks before dropping changes. V000Get
''' and V000Put find the same ListView and act only on its first selected item, so that selection
''' must stay the same between them. E000F maps to table t_0010 with extra fields, and H000F maps to
''' t_1021 with only the common fields.
''' </summary>
Module V000B
    Public Sub V000Sho(ByRef V000F As V000F, ByRef frm As Object, ByRef bytID As Byte)

        PBar(-1, 4, "プロパティ 起動中")

        PBar(4, 0, "")

        ' The dialog is centred only when the saved location setting equals Nothing; otherwise the
        ' form keeps its own StartPosition.
        If My.Settings.V000F_Location = Nothing Then
            V000F.StartPosition = FormStartPosition.CenterScreen
        End If

        V000F.Icon = My.Resources.ico1001
        '-------------------------------------------------
        Font_Size(V000F)

        PBar(4, 0, "")

        ' These must be set before V000Get runs, because it reads frm.frm and frm.bytID to find
        ' the list item and build the WHERE clause.
        V000F.frm = frm
        V000F.bytID = bytID

        ' E000F callers get editable text boxes and a date picker in place of _imText_6, because
        ' V000Put writes the E000F-only columns back.
        If frm.Name = "E000F" Then
            V000F._imText_3.ReadOnly = False : V000F._imText_3.BackColor = SystemColors.Window
            V000F._imText_4.ReadOnly = False : V000F._imText_4.BackColor = SystemColors.Window
            V000F._imText_5.ReadOnly = False : V000F._imText_5.BackColor = SystemColors.Window
            V000F._imText_10.ReadOnly = False : V000F._imText_10.BackColor = SystemColors.Window
            V000F._imText_6.Visible = False
            V000F.DateTimePicker1.Visible = True

        ElseIf frm.Name = "H000F" Then
            V000F._RadioButton_0.Visible = False
            V000F._RadioButton_1.Visible = False
            V000F._RadioButton_2.Visible = False
            V000F.Label12.Visible = False
            V000F._ImNumber_11.Visible = False

        End If

        PBar(4, 0, "")

        ' The Boolean result is ignored, so the dialog still opens after a failed load, with
        ' whatever values were set before the failure.
        V000Get(V000F)

        PBar(4, 0, "")
        '-------------------------------------------------
        '実行
        PBar(1, 0, "")
        V000F.ShowDialog()

    End Sub
    '*******************************************************************************
    Public Function V000Fun(ByRef frm As V000F) As Boolean

        ' The dialog state is read from intCancel and intChange, where -1 is the VB value of True.
        ' With no cancel, changes are saved, but V000Put's result is not checked.
        If frm.intCancel = 0 Then
            If frm.intChange = -1 Then
                V000Put(frm)
            End If
        Else
            If frm.intChange = -1 Then
                ' The answer is stored in the Q000F_Action setting as a Short and compared with
                ' vbYes and vbNo. Yes falls through to the implicit False, and No returns True;
                ' every other path also returns False.
                My.Settings.Q000F_Action = CShort(MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    Case vbYes

                    Case vbNo
                        Return True
                End Select

            Else

            End If
        End If

    End Function
    '*******************************************************************************
    Public Function V000Get(ByRef frm As V000F) As Boolean
        Dim V000R As New ADODB_Processing.Recordset

        Dim rsLst(0) As ADODB.Recordset
        Dim strSQL_LIN As String = ""
        Dim ListView As ListView = Nothing
        Dim sin010 As Short

        Dim Cal As New System.Globalization.JapaneseCalendar
        Dim culture As New System.Globalization.CultureInfo("ja-JP")
        '-------------------------------------------------------------------------------
        Dim shtSlc As Short = frm.frm.VSIT(0).SelectedIndex

        If frm.frm.Name = "E000F" Then
            Dim splt As SplitContainer = frm.frm.TabControl1.TabPages(shtSlc).Controls("SplitContainer" & shtSlc.ToString)
            ListView = splt.Panel2.Controls("ListView" & shtSlc.ToString)
        ElseIf frm.frm.Name = "H000F" Then
            ListView = frm.frm.TabControl1.TabPages(shtSlc).Controls("ListView" & shtSlc.ToString)
        End If

        For Each Lvw As ListViewItem In ListView.Items

            ' Only the first selected item is used, because Exit For follows. With no selection
            ' the function returns True and loads nothing.
            If Lvw.Selected = True Then

                ' List columns map to the text boxes as follows: sub-items 7 and 8 fill boxes 0
                ' and 1, the tab caption fills 2, the item text and sub-items 4 to 6 fill 3 to 6,
                ' and sub-item 2 fills 10 after the database read.
                frm.imText(0).Text = Lvw.SubItems(7).Text
                frm.imText(1).Text = Lvw.SubItems(8).Text
                frm.imText(2).Text = frm.frm.VSIT(0).TabPages(shtSlc).Text
                frm.imText(3).Text = Lvw.Text : frm.imText(4).Text = Lvw.SubItems(4).Text : frm.imText(5).Text = Lvw.SubItems(5).Text : frm.imText(6).Text = Lvw.SubItems(6).Text

                ' Because + binds tighter than &, intTool and bytID are added before joining. For
                ' example, 10 + 2 gives "tin000 = 12", and Mid drops the first character of the
                ' item name, so "K15" gives "int001 = 15".
                If frm.frm.Name = "E000F" Then
                    'ヘッダー
                    strSQL_LIN = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.frm.intTool + frm.bytID & " AND int000 = " & frm.frm.lngUID & " AND int001 = " & Mid(Lvw.Name, 2)
                ElseIf frm.frm.Name = "H000F" Then
                    'ヘッダー
                    strSQL_LIN = SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.frm.intTool + frm.bytID & " AND int000 = " & frm.frm.TDBGrid.SelectedNode.Name.Substring(1) & " AND int001 = " & Mid(Lvw.Name, 2)
                End If

                ' If the open fails, the wrapper's Exception text is logged and False is returned,
                ' so no column values are loaded.
                If V000R.Open(My.Settings.ADODB_ConnectionClass, rsLst(0), strSQL_LIN) = True Then
                    Try
                        ' An empty recordset skips every field but still fills text box 10 and
                        ' returns True.
                        If Not rsLst(0).BOF And Not rsLst(0).EOF Then

                            ' A DBNull column leaves the control's existing value unchanged
                            ' instead of clearing it.
                            If Not IsDBNull(rsLst(0).Fields("sin020").Value) Then

                                frm._ImNumber_7.Value = CDec(rsLst(0).Fields("sin020").Value)

                            End If

                            If Not IsDBNull(rsLst(0).Fields("sin021").Value) Then

                                frm._ImNumber_8.Value = CDec(rsLst(0).Fields("sin021").Value)

                            End If

                            If Not IsDBNull(rsLst(0).Fields("vch021").Value) Then

                                frm.imText(9).Text = CStr(rsLst(0).Fields("vch021").Value)

                            End If

                            If frm.frm.Name = "E000F" Then

                                If Not IsDBNull(rsLst(0).Fields("dat010").Value) Then

                                    frm.DateTimePicker1.Value = CDate(rsLst(0).Fields("dat010").Value)

                                End If

                                '*******************************************************************************
                                '日付設定
                                frm.DateTimePicker1.Format = DateTimePickerFormat.Custom
                                ' When the date-format setting contains "gg", the era and year are
                                ' rendered from the picker's current value with the Japanese
                                ' calendar, and the setting from character 5 onward is appended.
                                ' The setting must therefore be at least 5 characters long, and
                                ' the era text reflects the date loaded here.
                                If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                    culture.DateTimeFormat.Calendar = Cal
                                    culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                    frm.DateTimePicker1.CustomFormat = frm.DateTimePicker1.Value.ToString("gg yy", culture) & My.Settings.S100F_date_format.Substring(5)
                                Else
                                    frm.DateTimePicker1.CustomFormat = My.Settings.S100F_date_format
                                End If
                                '*******************************************************************************

                                If Not IsDBNull(rsLst(0).Fields("sin010").Value) Then

                                    sin010 = CShort(rsLst(0).Fields("sin010").Value)

                                Else
                                    sin010 = 0
                                End If

                                Option_Value_Set(frm.RadioButtonArray, sin010)

                                If Not IsDBNull(rsLst(0).Fields("sin011").Value) Then

                                    frm._ImNumber_11.Value = CDec(rsLst(0).Fields("sin011").Value)

                                End If


                            ElseIf frm.frm.Name = "H000F" Then

                            End If
                        End If
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The Finally block closes the recordset on every exit from the Try,
                        ' including the Return inside Catch.
                        V000R.Close(rsLst(0))
                    End Try
                Else
                    Log(2, V000R.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                frm.imText(10).Text = Lvw.SubItems(2).Text

                Exit For
            End If

        Next

        Return True
    End Function
    '*******************************************************************************
    Public Function V000Put(ByRef frm As V000F) As Boolean
        Dim V000R As New ADODB_Processing.Recordset

        Dim rsLst(0) As ADODB.Recordset
        Dim strSQL_LIN As String = ""
        Dim ListView As ListView = Nothing
        '-------------------------------------------------------------------------------
        Dim shtSlc As Short = frm.frm.VSIT(0).SelectedIndex

        If frm.frm.Name = "E000F" Then
            Dim splt As SplitContainer = frm.frm.TabControl1.TabPages(shtSlc).Controls("SplitContainer" & shtSlc.ToString)
            ListView = splt.Panel2.Controls("ListView" & shtSlc.ToString)
        ElseIf frm.frm.Name = "H000F" Then
            ListView = frm.frm.TabControl1.TabPages(shtSlc).Controls("ListView" & shtSlc.ToString)
        End If

        For Each Lvw As ListViewItem In ListView.Items

            If Lvw.Selected = True Then

                If frm.frm.Name = "E000F" Then
                    'ヘッダー
                    strSQL_LIN = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.frm.intTool + frm.bytID & " AND int000 = " & frm.frm.lngUID & " AND int001 = " & Mid(Lvw.Name, 2)
                ElseIf frm.frm.Name = "H000F" Then
                    'ヘッダー
                    strSQL_LIN = SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.frm.intTool + frm.bytID & " AND int000 = " & frm.frm.TDBGrid.SelectedNode.Name.Substring(1) & " AND int001 = " & Mid(Lvw.Name, 2)
                End If

                ' The row is opened with the extra arguments 2 and 3, which V000Get does not pass,
                ' before its fields are assigned and updated.
                If V000R.Open(My.Settings.ADODB_ConnectionClass, rsLst(0), strSQL_LIN, 2, 3) = True Then

                    Try

                        ' If no row matches, nothing is written and True is still returned.
                        If Not rsLst(0).BOF And Not rsLst(0).EOF Then

                            rsLst(0).Fields("sin020").Value = frm._ImNumber_7.Value
                            rsLst(0).Fields("sin021").Value = frm._ImNumber_8.Value
                            rsLst(0).Fields("vch021").Value = frm.imText(9).Text

                            ' E000F saves the editable text boxes, the date, the radio choice and
                            ' _ImNumber_11, while H000F saves only the three common columns above.
                            If frm.frm.Name = "E000F" Then

                                rsLst(0).Fields("vch010").Value = frm.imText(3).Text : rsLst(0).Fields("vch011").Value = frm.imText(4).Text : rsLst(0).Fields("tex010").Value = frm.imText(5).Text
                                rsLst(0).Fields("dat010").Value = frm.DateTimePicker1.Value
                                ' Option_Value_Get turns the checked radio button back into the
                                ' number that Option_Value_Set read.
                                rsLst(0).Fields("sin010").Value = Option_Value_Get(frm.RadioButtonArray) : rsLst(0).Fields("sin011").Value = frm._ImNumber_11.Value
                                rsLst(0).Fields("vch012").Value = frm.imText(10).Text

                            ElseIf frm.frm.Name = "H000F" Then

                            End If

                            ' A failed update is logged, the pending field changes are cancelled,
                            ' and False is returned; the Finally block still closes the recordset.
                            If V000R.Update(rsLst(0)) = False Then
                                Log(1, V000R.Exception, EventLogEntryType.Warning)
                                V000R.CancelUpdate(rsLst(0))
                                Return False
                            End If

                        End If

                    Catch ex As Exception
                        Log(2, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        V000R.Close(rsLst(0))
                    End Try
                Else
                    Log(3, V000R.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                Exit For
            End If

        Next

        Return True
    End Function
End Module
