''' <summary>
''' Shows a modal dialog for either editing the properties of a group selected in the parent form's
''' list or creating a new one, and moves its values to and from the database. V010Sho sets up the
''' dialog for the mode and the parent form. In property mode it fills the dialog through V010Get
''' before the dialog opens, and does not open it if loading fails. After the dialog closes, V010Fun
''' reads intCancel and intMode and either saves through V010Put or copies the entered values onto
''' the form for a new group. V010Get and V010Put find the row the same way: from the selected tab
''' index, the list view that belongs to the parent form (E000F or H000F), and the first selected
''' item. V010DateFormat keeps a Japanese-era date display current.
''' </summary>
Module V010B
    ''' <summary>
    ''' intMode 0 opens the dialog for the properties of an existing group and 1 opens it for a new
    ''' one. frm must be an E000F or H000F form, because only those two names are handled.
    ''' </summary>
    Public Sub V010Sho(ByRef V010F As V010F, ByRef frm As Object, _
                        ByRef bytID As Byte, ByRef intMode As Short)
        Dim intTab As Short                         '   Tabインデックス取得用
        Dim spc As SplitContainer
        PBar(, 4, "グループ プロパティ 起動中")
        PBar(4)
        ' Only while no saved location exists is the form centred, so a later run can reuse the
        ' stored position.
        If My.Settings.V010F_Location = Nothing Then                            '   初期起動ルーチン
            V010F.StartPosition = FormStartPosition.CenterScreen
        End If
        V010F.Icon = My.Resources.ico1001           '   アイコンの設定
        Font_Size(V010F)                '   フォントサイズの設定
        PBar(4)
        ' frm and intMode are stored on the dialog first, because V010Get and V010Fun read them
        ' back from the dialog rather than taking them as arguments.
        V010F.frm = frm     '   現在のインスタンスを読み込み先フォームに渡す
        V010F.intMode = intMode
        Select Case intMode
            Case 0                                      '   プロパティの場合
                V010F.Text = V010F.Text & "プロパティ"
                V010F.bytID = bytID
                '-----------------------------------------------------------------------------------
                Select Case frm.Name
                    ' E000F keeps every control. H000F has no text-alignment option, so its three
                    ' radio buttons are hidden, and V010Get and V010Put likewise skip field sin010
                    ' for it.
                    Case "E000F"
                    Case "H000F"
                        V010F._RadioButton_0.Visible = False
                        V010F._RadioButton_1.Visible = False
                        V010F._RadioButton_2.Visible = False
                End Select
                '-----------------------------------------------------------------------------------
                PBar(4)
                ' When loading fails, intCancel is set to -1 and the Sub returns before
                ' ShowDialog, so the dialog is never shown. A caller running V010Fun afterwards
                ' then takes the cancel path.
                If V010Get(V010F) = False Then                           '読込処理
                    V010F.intCancel = -1
                    PBar(1)
                    Exit Sub
                End If
            Case 1                                      '   新規作成の場合
                V010F.Text = V010F.Text & "新規作成"
                ' The default title is today's long date followed by the fixed suffix, so two
                ' groups created on the same day start with the same title.
                V010F.imText(0).Text = Today.ToLongDateString & "新規グループ"  '   本日の日付を取得
                V010F.RadioButton1.Checked = True

                ' On E000F each tab page holds a control named SplitContainer plus its index, for
                ' example SplitContainer2 on tab 2. On H000F there is none, spc is Nothing and
                ' the controls below stay visible.
                intTab = frm.VSIT(0).SelectedIndex                      '   選択中のＶSITインデックスを取得
                spc = frm.TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString)
                If spc IsNot Nothing AndAlso spc.Tag <> 1 Then
                    V010F.Label2.Visible = False
                    V010F.Label3.Visible = False
                    V010F.Label4.Visible = False
                    V010F.Label5.Visible = False
                    V010F.Label6.Visible = False
                    V010F.ComboBox1.Visible = False
                    V010F.ComboBox2.Visible = False
                    V010F.ComboBox3.Visible = False
                    V010F.Panel1.Visible = False
                    V010F.DateTimePicker1.Visible = False
                End If
                ' The link-target number and the alignment options apply only to an existing row,
                ' so new mode hides them whatever the parent form is.
                V010F.Label7.Visible = False
                V010F._ImNumber_7.Visible = False
                V010F._RadioButton_0.Visible = False
                V010F._RadioButton_1.Visible = False
                V010F._RadioButton_2.Visible = False
                PBar(4)
        End Select

        PBar(4)

        PBar(1)
        ' The call is modal, so control comes back here only after the user closes the dialog. Its
        ' outcome is read later from intCancel and intChange.
        V010F.ShowDialog()
    End Sub
    '===============================================================================================
    '   終了処理
    '===============================================================================================
    Public Function V010Fun(ByRef frm As V010F) As Boolean
        ' intCancel 0 means the user confirmed, and any other value means cancel. This includes
        ' the -1 set by V010Sho when loading failed.
        If frm.intCancel = 0 Then                               '   ＯＫボタンを押した場合
            Select Case frm.intMode
                Case 0                                          '   プロパティの場合
                    ' The dialog is written back only when intChange is -1. The Boolean result of
                    ' V010Put is not checked here.
                    If frm.intChange = -1 Then                  '   変更がある場合
                        V010Put(frm)                            '   変更を保存する
                    End If
                Case 1                                          '   新規作成の場合
                    ' In new mode nothing is written to the database here. The values are only
                    ' copied into the dialog's fields for the caller to use.
                    frm.str010 = frm.imText(0).Text             '   題名の設定
                    frm.str011 = frm.ComboBox1.Text
                    frm.str012 = frm.ComboBox2.Text
                    frm.str021 = frm.ComboBox3.Text
                    ' When neither radio button is checked, int021 keeps its previous value.
                    If frm.RadioButton1.Checked = True Then     '   方向の設定
                        frm.int021 = 0
                    ElseIf frm.RadioButton2.Checked = True Then
                        frm.int021 = 1
                    End If
                    frm.dat010 = frm.DateTimePicker1.Value      '   日付の設定
            End Select

        Else                                                    '   キャンセルボタンを押した場合新規作成の場合
            '-----------------------------------------------------------
            If frm.intChange = -1 Then                          '   変更がある場合
                '-----------------------------------------------------------
                Select Case frm.intMode                         '   新規作成の場合
                    Case 0                                      '   プロパティの場合
                        ' The answer is kept in My.Settings.Q000F_Action as its numeric
                        ' DialogResult value. Button2 (No) is the default, so pressing Enter does
                        ' not discard the changes.
                        My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        Select Case My.Settings.Q000F_Action
                            ' With Yes (6) the code drops through to End Function, and the
                            ' function returns False, the default for Boolean.
                            Case 6              '   はい

                            ' True is returned only here, when the user chose No on the discard
                            ' prompt. Every other path ends with the default False.
                            Case 7              '   いいえ
                                Return True     '   処理を抜ける
                        End Select
                    Case 1                                      '   新規作成の場合

                End Select
            End If
        End If

    End Function
    '===============================================================================================
    '   読込処理
    '===============================================================================================
    Public Function V010Get(ByRef frm As V010F) As Boolean
        ' RS is a single-element array, so RS(0) can be handed to adp.Open and filled there.
        Dim adp As New ADODB_Processing.Recordset
        Dim RS(0) As ADODB.Recordset
        Dim str001 As String = ""
        Dim lvw As ListView = Nothing
        Dim lvi As ListViewItem
        Dim spc As SplitContainer
        Dim intTab As Short                         '   Tabインデックス取得用
        Dim JpCal As New System.Globalization.JapaneseCalendar
        Dim Jpd As DateTime
        Dim jpn As New System.Globalization.CultureInfo("ja-JP")
        Dim intV0 As Short

        ' VSIT(0).SelectedIndex doubles as the tab page index and as the numeric suffix of the
        ' control names. For example, index 2 looks for SplitContainer2 and GistView2, or
        ' ListView2 on H000F.
        intTab = frm.frm.VSIT(0).SelectedIndex                      '   選択中のＶSITインデックスを取得
        Select Case frm.frm.Name                            '   親フォームによって分岐
            Case "E000F"
                spc = frm.frm.TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString)
                ' A Tag other than 1 on that tab's split container hides the date, colour,
                ' affiliation and extra-name controls, matching what V010Sho does in new mode.
                If spc.Tag <> 1 Then
                    frm.Label2.Visible = False
                    frm.Label3.Visible = False
                    frm.Label4.Visible = False
                    frm.Label5.Visible = False
                    frm.Label6.Visible = False
                    frm.ComboBox1.Visible = False
                    frm.ComboBox2.Visible = False
                    frm.ComboBox3.Visible = False
                    frm.Panel1.Visible = False
                    frm.DateTimePicker1.Visible = False
                End If
                lvw = spc.Panel1.Controls("GistView" & intTab.ToString)

            Case "H000F"
                lvw = frm.frm.TabControl1.TabPages(intTab).Controls("ListView" & intTab.ToString)

        End Select
        ' Only the first selected item is used, because Exit For follows it. When no item is
        ' selected, nothing is loaded and True is returned.
        For Each lvi In lvw.Items
            If lvi.Selected = True Then                    '   選択中のリストアイテムの場合
                Select Case frm.frm.Name
                    ' Mid(lvi.Name, 2) drops the item name's first character to get int001, so an
                    ' item named G15 gives int001 = 15. tin000 is the parent's intTool plus bytID.
                    Case "E000F"
                        '-----------------------------------------------------------------------------------
                        str001 = SQL_SELECT_FROM("t_0010") & _
                        " WHERE tin000 = " & frm.frm.intTool + frm.bytID & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " AND int001 = " & Mid(lvi.Name, 2)
                        '-----------------------------------------------------------------------------------
                    Case "H000F"
                        '-----------------------------------------------------------------------------------
                        str001 = SQL_SELECT_FROM("t_1021") & _
                        " WHERE tin000 = " & frm.frm.intTool + frm.bytID & _
                        " AND int000 = " & frm.frm.TDBGrid.SelectedNode.Name.Substring(1) & _
                        " AND int001 = " & Mid(lvi.Name, 2)
                        '-----------------------------------------------------------------------------------
                End Select
                ' In H000F the owner key int000 comes from the selected tree node's name minus its
                ' first character, instead of from lngUID.
                If adp.Open(My.Settings.ADODB_ConnectionClass, RS(0), str001) = True Then
                    Try
                        ' When no row matches, the controls keep their defaults and the function
                        ' still returns True.
                        If RS(0).BOF = False And RS(0).EOF = False Then
                            frm.imText(0).Text = RS(0).Fields("vch010").Value                    '   題名
                            frm.ComboBox1.Text = RS(0).Fields("vch011").Value                    '   色
                            frm.ComboBox2.Text = RS(0).Fields("vch012").Value                    '   所属
                            frm.ComboBox3.Text = RS(0).Fields("vch021").Value                    '   追加名
                            ' sin021 0 checks RadioButton1 and 1 checks RadioButton2. Any other
                            ' value leaves both as they were.
                            Select Case RS(0).Fields("sin021").Value
                                Case 0
                                    frm.RadioButton1.Checked = True                         '   予定
                                Case 1
                                    frm.RadioButton2.Checked = True                         '   実績
                            End Select
                            frm.DateTimePicker1.Value = RS(0).Fields("dat010").Value        '   日付
                            frm.DateTimePicker1.Format = DateTimePickerFormat.Custom
                            ' The picker formats dates only with the Gregorian calendar. So when
                            ' the format setting contains the era code gg, the era and two-digit
                            ' era year are first rendered with the Japanese calendar and put into
                            ' CustomFormat as literal text.
                            If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                jpn.DateTimeFormat.Calendar = JpCal
                                jpn.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                Jpd = frm.DateTimePicker1.Value
                                ' Substring(5) drops the setting's first five characters, which
                                ' are the part replaced by the era text. For example, a setting of
                                ' gg yy/MM/dd leaves /MM/dd after the computed era prefix.
                                frm.DateTimePicker1.CustomFormat = Jpd.ToString("gg yy", jpn) & My.Settings.S100F_date_format.Substring(5)
                                ' The era text is fixed at this point, so this handler rebuilds it
                                ' whenever the user picks another date.
                                AddHandler frm.DateTimePicker1.ValueChanged, AddressOf V010DateFormat
                            Else
                                frm.DateTimePicker1.CustomFormat = My.Settings.S100F_date_format
                            End If
                            ' sin020 may be NULL. In that case the number control keeps its
                            ' current value instead of receiving DBNull.
                            If IsDBNull(RS(0).Fields("sin020").Value) = False Then
                                frm._ImNumber_7.Value = RS(0).Fields("sin020").Value            '   リンク先
                            End If
                            Select Case frm.frm.Name
                                Case "E000F"
                                    ' A NULL sin010 is treated as alignment 0 before the matching
                                    ' radio button is selected.
                                    If IsDBNull(RS(0).Fields("sin010").Value) = False Then
                                        intV0 = RS(0).Fields("sin010").Value                    '   文字配置
                                    Else
                                        intV0 = 0
                                    End If
                                    Option_Value_Set(frm.RadioButtonArray, intV0)
                                Case "H000F"

                            End Select
                        End If
                    Catch ex As Exception
                        ' The Finally block below still closes the recordset after this early
                        ' return.
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        adp.Close(RS(0))
                    End Try
                Else
                    Log(2, adp.Exception, EventLogEntryType.Warning)
                    Return False
                End If
                ' The loop stops after the first selected item, so with several items selected
                ' only one is loaded.
                Exit For                                    '   処理を抜ける
            End If
        Next lvi
        Return True
    End Function
    '===============================================================================================
    '   書込処理
    '===============================================================================================
    Public Function V010Put(ByRef frm As V010F) As Boolean
        ' Saves the dialog to the selected group's row, then renames the affiliation of its items.
        ' Returns False on the first failure, after logging it, or when the row is no longer found.
        Dim adp As New ADODB_Processing.Recordset
        ' The row is found with the same tab, list view, selected item and query as in V010Get.
        ' The cursor is dynamic with optimistic locking so fields can be changed in place.
        Dim RS(0) As ADODB.Recordset
        Dim str001 As String = ""
        Dim lvw As ListView = Nothing
        Dim lvi As ListViewItem
        Dim spc As SplitContainer
        Dim intTab As Short                         '   Tabインデックス取得用
        ' str002 holds the title as it was before editing. It is later used as the old affiliation
        ' name to search for.
        Dim str002 As String = ""                   '   旧所属

        intTab = frm.frm.VSIT(0).SelectedIndex                      '   選択中のＶSITインデックスを取得
        Select Case frm.frm.Name                            '   親フォームによって分岐
            Case "E000F"
                spc = frm.frm.TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString)
                lvw = spc.Panel1.Controls("GistView" & intTab.ToString)

            Case "H000F"
                lvw = frm.frm.TabControl1.TabPages(intTab).Controls("ListView" & intTab.ToString)

        End Select
        For Each lvi In lvw.Items
            If lvi.Selected = True Then                    '   選択中のリストアイテムの場合
                Select Case frm.frm.Name
                    Case "E000F"
                        '-----------------------------------------------------------------------------------
                        str001 = SQL_SELECT_FROM("t_0010") & _
                        " WHERE tin000 = " & frm.frm.intTool + frm.bytID & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " AND int001 = " & Mid(lvi.Name, 2)
                        '-----------------------------------------------------------------------------------
                    Case "H000F"
                        '-----------------------------------------------------------------------------------
                        str001 = SQL_SELECT_FROM("t_1021") & _
                        " WHERE tin000 = " & frm.frm.intTool + frm.bytID & _
                        " AND int000 = " & frm.frm.TDBGrid.SelectedNode.Name.Substring(1) & _
                        " AND int001 = " & Mid(lvi.Name, 2)
                        '-----------------------------------------------------------------------------------
                End Select
                If adp.Open(My.Settings.ADODB_ConnectionClass, RS(0), str001, _
                                ADODB.CursorTypeEnum.adOpenDynamic, _
                                ADODB.LockTypeEnum.adLockOptimistic) = True Then
                    Try
                        If RS(0).BOF = False And RS(0).EOF = False Then
                            ' The old title is read before the new one is written, because the
                            ' second query below needs the old title.
                            str002 = RS(0).Fields("vch010").Value                   '   旧題名
                            RS(0).Fields("vch010").Value = frm.imText(0).Text       '   題名
                            RS(0).Fields("vch011").Value = frm.ComboBox1.Text       '   色
                            RS(0).Fields("vch012").Value = frm.ComboBox2.Text       '   所属
                            RS(0).Fields("vch021").Value = frm.ComboBox3.Text       '   追加名
                            ' When neither radio button is checked, sin021 keeps its stored value.
                            If frm.RadioButton1.Checked = True Then                 '   予定
                                RS(0).Fields("sin021").Value = 0
                            ElseIf frm.RadioButton2.Checked = True Then             '   実績
                                RS(0).Fields("sin021").Value = 1
                            End If
                            RS(0).Fields("dat010").Value = frm.DateTimePicker1.Value '   日付
                            ' sin020 is always written, even in new-mode dialogs where this
                            ' control is hidden, and on H000F.
                            RS(0).Fields("sin020").Value = frm._ImNumber_7.Value    '   リンク先
                            Select Case frm.frm.Name
                                Case "E000F"
                                    RS(0).Fields("sin010").Value = Option_Value_Get(frm.RadioButtonArray)   '   文字配置
                                Case "H000F"

                            End Select
                            ' When the write is rejected, the pending edit is cancelled before
                            ' returning, so the row is not left half-changed in the recordset.
                            If adp.Update(RS(0)) = False Then
                                Log(1, adp.Exception, EventLogEntryType.Warning)
                                adp.CancelUpdate(RS(0))
                                Return False
                            End If
                        Else
                            ' The row was deleted or changed after V010Get read it. Nothing is
                            ' written, and False is returned without logging.
                            Return False
                        End If
                    Catch ex As Exception
                        Log(2, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        adp.Close(RS(0))
                    End Try
                Else
                    Log(3, adp.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' Both branches build the same query. It finds every t_0010 row of type intTool +
                ' 10 for this user on the current tab, found through the tab page's Tag, whose
                ' affiliation vch012 still equals the old title.
                Select Case frm.frm.Name
                    Case "E000F"
                        ' Doubling single quotes keeps the title a valid SQL literal. For example,
                        ' A'B becomes 'A''B'.
                        str001 = "SELECT vch012 FROM t_0010 WHERE tin000 = " & _
                        frm.frm.intTool + 10 & " AND int000 = " & frm.frm.lngUID & " AND sin002 = " & _
                        frm.frm.TabControl1.TabPages(intTab).Tag & " AND vch012 = '" & Replace(str002, "'", "''") & "'"

                    Case "H000F"
                        str001 = "SELECT vch012 FROM t_0010 WHERE tin000 = " & _
                        frm.frm.intTool + 10 & " AND int000 = " & frm.frm.lngUID & " AND sin002 = " & _
                        frm.frm.TabControl1.TabPages(intTab).Tag & " AND vch012 = '" & Replace(str002, "'", "''") & "'"

                End Select
                If adp.Open(My.Settings.ADODB_ConnectionClass, RS(0), str001, _
                                ADODB.CursorTypeEnum.adOpenDynamic, _
                                ADODB.LockTypeEnum.adLockOptimistic) = True Then
                    Try
                        ' When MoveFirst fails, no row carries the old affiliation, and only the
                        ' group's own update above remains.
                        If adp.MoveFirst(RS(0)) = True Then
                            Do While RS(0).EOF = False
                                ' Every matching row gets the new title as its affiliation, so
                                ' items stay tied to the renamed group.
                                RS(0).Fields("vch012").Value = frm.imText(0).Text   '   所属
                                If adp.Update(RS(0)) = True Then
                                Else
                                    Log(4, adp.Exception, EventLogEntryType.Warning)
                                    adp.CancelUpdate(RS(0))
                                    Return False
                                End If
                                ' The loop stops at the first failed update. Rows updated before
                                ' that point are not reverted by this code.
                                RS(0).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Log(5, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        adp.Close(RS(0))
                    End Try
                Else
                    Log(6, adp.Exception, EventLogEntryType.Warning)
                    Return False
                End If
                Exit For                                    '   処理を抜ける
            End If
        Next lvi

        ' True is also returned when no list item was selected, because then nothing was written.
        Return True
    End Function
    ''' <summary>
    ''' This handler is attached by V010Get when the date format uses an era. It redoes the same
    ''' era-prefix calculation for the picker's new value.
    ''' </summary>
    Private Sub V010DateFormat(ByVal sender As Object, ByVal e As EventArgs)
        Dim dtp As DateTimePicker = DirectCast(sender, DateTimePicker)
        Dim jpn As New System.Globalization.CultureInfo("ja-JP")
        jpn.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        ' A new Japanese-calendar culture is built on each change. For this, S100F_date_format
        ' must still contain gg and be at least five characters long.
        dtp.CustomFormat = dtp.Value.ToString("gg yy", jpn) & My.Settings.S100F_date_format.Substring(5)
    End Sub
End Module
