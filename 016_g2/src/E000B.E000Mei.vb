Imports g2.ADODB_Processing
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E000B
    ''' <summary>
    ''' Runs one template action on the selected tab of frm, chosen by intMode: 0 copies from
    ''' the store, 101 does the same but takes the name from str010, 1 deletes, 2 pastes from
    ''' the work area, 3 reloads from the store, 4 writes back to the store, and 5 saves as new
    ''' store templates. 6 and 7 update and save a frame. Any other mode does nothing. t_0010
    ''' rows with tin000 = intTool + 10 are the user's working templates and t_1010 is the
    ''' store; each working row points at its store row through tin010 and int010. Every
    ''' parameter is ByRef, and lngPID, lngNID and str010 can come back changed.
    ''' </summary>
    Public Sub E000Mei(ByRef frm As E000F, ByRef intMode As Short, ByRef bytKub As Byte, ByRef lngPID As Integer, ByRef lngNID As Integer,
                       Optional ByRef str010 As String = Nothing)
        'lngNID >0  新プロジェクト
        Dim rclst(4) As ADODB.Recordset
        ' A single Rs serves every open, update and insert. Each call's result is checked, and
        ' on False the reason is read from Rs.Exception and logged with a code unique to most
        ' blocks.
        Dim Rs As New Recordset
        ' Only modes 4 and 5 use cmd, for the DELETE statements. Each Execute is preceded by
        ' setting CommandType and CommandText again, so no earlier statement can leak into a later
        ' one.
        Dim cmd As New Command
        ' strSQL is reused by every step. Each block rebuilds it just before its Open or Execute,
        ' so no step can rely on the text an earlier step left in it.
        Dim strSQL As String
        Dim I As Byte, J As Integer, K As Integer
        ' lngK holds the highest t_1010 int000 found in the chosen store group, and then that
        ' value plus one as the new row's key. It is reset to 0 for each saved item.
        Dim lngK As Integer
        ' intSINM starts at 0 and is shared by all frames and headers pasted in one call. In the
        ' header path it is only refreshed when the tab already has headers, so several headers
        ' pasted into an empty tab get consecutive values.
        Dim intSINM As Short
        ' Receives the working row's tin010, the store group of its link. Being a Byte, a stored
        ' value outside 0 to 255 throws on assignment, and the enclosing Try catches it.
        Dim bytDAC010 As Byte
        ' intSOC holds the sin002 of the source frame or header in the work area in mode 2. It
        ' selects the children or members that belong to that source.
        Dim intSOC As Short
        ' lngSOC holds the working row's int010, the store row's int000 in the link. Together with
        ' bytDAC010 it locates the t_1010 row that modes 4 and 6 write back to.
        Dim lngSOC As Integer
        ' intNID is the source row's int001 in mode 2, and the int001 of a row to delete in mode
        ' 1. intMNID is the working row's own int001 in modes 4 to 7, passed on to E000MeiUpd.
        Dim intNID As Integer, intMNID As Integer
        ' lsv and sps are looked up by name on the current tab in each mode that needs them. They
        ' are not carried over from anything set before this call.
        Dim lsv As System.Windows.Forms.ListView
        Dim sps As SplitContainer
        ' strTempCode holds the vch010 name being written. When a clash is found it is changed in
        ' place by appending the chosen suffix, so later reads get the suffixed name.
        Dim strTempCode As String = ""
        ' bolTMP stays True unless E000Group changes it. While it is True, vch012 is copied from
        ' the source row and pasted ordinary rows keep their source sin020. While it is False, new
        ' rows take strSIN07 and mode 2 renumbers sin020 from intSINC.
        Dim bolTMP As Boolean = True '2019/01/30 追加
        ' strSIN07 first holds the value E000Group returns. The header path of mode 2 overwrites
        ' it with each header's original name. When that loop finishes it also sets intPaste to 1,
        ' so the ordinary-row path then does not run.
        Dim strSIN07 As String = "" '003008 2019/01/30 追加'003008 2019/02/03
        ' intPaste records which paste path ran: -1 for a frame, 1 for groups, 0 while none
        ' has. Each later path runs only while it is still 0.
        Dim intSINC As Short = 0
        ' intPaste is a local starting at 0 on each call. The choice of paste path made in one
        ' call therefore has no effect on the next.
        Dim intPaste As Short = 0
        ' intTool and lngUID are copied from frm once. Every working-area key below is built
        ' from them: intTool + 10 for working rows, intTool + 20 for scratch rows.
        Dim intTool As Short = frm.intTool
        ' Working rows are keyed by this copy of the user number. The scratch-row DELETE
        ' statements in modes 4 and 5 read frm.lngUID directly instead.
        Dim lngUID As Integer = frm.lngUID
        ' intTabNO comes from VSIT(0) but indexes TabControl1.TabPages and builds control
        ' names. The two controls must list the tabs in the same order.
        Dim intTabNO As Short = frm.VSIT(0).SelectedIndex
        ' Its return value is not used. Only bolTMP, strSIN07 and intSINC, as they stand after
        ' this call, matter below.
        If E000Group(frm, bolTMP, strSIN07, intSINC) = True Then
        End If
        '======>2018/10/26
        Select Case intMode
            ' Modes 0 and 101 share all their code. They differ only in where strTempCode comes
            ' from, so any fix to the copy logic below applies to both.
            Case 0, 101
                ' Every mode opens the progress display with its own caption and closes it
                ' with PBar(4) then PBar(1), even when the database steps above fail.
                PBar(-1, 2, "テンプレート 追加中")
                PBar(4)
                ' The store row is chosen by bytKub (tin000) and lngPID (int000). If none
                ' exists, nothing is added and no message is shown.
                strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & bytKub & " AND int000 = " & lngPID
                ' rclst(4) is opened read-only because it is only a source. It stays open through
                ' all the clash handling below, since each branch copies store columns from it,
                ' and the Finally of this outer Try closes it.
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(4), strSQL) = True Then
                    Try
                        '======>2019/03/05
                        If Not rclst(4).BOF And Not rclst(4).EOF Then
                            ' This inner Select has no Case Else. That needs no default, because
                            ' only 0 and 101 reach this point and each of them sets strTempCode.
                            Select Case intMode
                                Case 0   '複製
                                    ' A Null vch010 cannot be converted to a String. The exception
                                    ' goes to the outer Catch, which logs code 15, and nothing is
                                    ' added.
                                    strTempCode = rclst(4).Fields("vch010").Value
                                Case 101  'フレーム　複製
                                    ' Len returns 0 for both Nothing and "", so either one
                                    ' falls back to the store row's name.
                                    If Len(str010) = 0 Then
                                        strTempCode = rclst(4).Fields("vch010").Value
                                    Else
                                        strTempCode = str010
                                    End If
                            End Select
                            '======<
                            strSQL = SQL_SELECT_FROM("t_0010") _
                                   & " WHERE tin000 = " & (intTool + 10) _
                                   & " AND int000 = " & lngUID _
                                   & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag _
                                   & " AND vch010 = '" & Replace(strTempCode, "'", "''") & "'"
                            ' Every recordset this routine writes to is opened with the 2, 3
                            ' arguments.
                            If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL, 2, 3) = True Then
                                Try
                                    ' A match means strTempCode already names a working row of
                                    ' this user in this tab. That row stays current in rclst(0),
                                    ' so the overwrite branches update it in place. With no match
                                    ' the code goes to the plain insert in the outer Else.
                                    If Not rclst(0).BOF And Not rclst(0).EOF Then
                                        '重複のため処理選択
                                        Select Case My.Settings.Q000F_Action
                                            Case 6   '複製　上書き
                                                ' An overwrite keeps the working row's own keys
                                                ' (tin000, int000, int001) and replaces only its
                                                ' content. Anything keyed to that int001 stays
                                                ' attached to the same row.
                                                rclst(0).Fields("sin000").Value = rclst(4).Fields("sin000").Value
                                                rclst(0).Fields("vch000").Value = rclst(4).Fields("vch000").Value
                                                rclst(0).Fields("sin001").Value = rclst(4).Fields("sin001").Value
                                                ' Copied rows always get sin003 = False, which keeps
                                                ' them out of the sin003 = -1 header queries.
                                                rclst(0).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                rclst(0).Fields("sin003").Value = False
                                                ' Every write into the working set in this routine
                                                ' sets sin004 True and sin010 False. Copies,
                                                ' numbered copies, pastes and reloads all follow
                                                ' this rule.
                                                rclst(0).Fields("sin004").Value = True
                                                rclst(0).Fields("sin010").Value = False
                                                ' Each branch declares its own sin011 and
                                                ' pageTagText. A Dim inside a Case block is scoped
                                                ' to that block, so repeating the names does not
                                                ' clash.
                                                Dim sin011 As Short = 0
                                                Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                                ' Reads sin011 from the tab caption: the text after
                                                ' the "(変更" marker (the +3 skips its three
                                                ' characters) up to the next ")". "Plan(変更3)" gives
                                                ' 3. A missing marker, a missing ")" or a
                                                ' non-numeric part leaves 0. A number above 32767
                                                ' overflows the Short and throws, which the
                                                ' enclosing Try catches and logs, so the rest of
                                                ' this branch is skipped.
                                                If pageTagText.IndexOf("(変更") > -1 Then
                                                    ' Substring takes everything from the third
                                                    ' character after the start of the marker onward.
                                                    ' For the caption "Plan(変更12)" this leaves "12)".
                                                    pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                    If pageTagText.IndexOf(")") > -1 Then
                                                        pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                        If IsNumeric(pageTagText) Then
                                                            ' IsNumeric also accepts forms such as "2.5" or "
                                                            ' 4". CInt rounds the first with banker's rounding,
                                                            ' giving 2, and trims the second to 4, before the
                                                            ' value is stored in the Short.
                                                            sin011 = CInt(pageTagText)
                                                        End If
                                                    End If
                                                End If
                                                rclst(0).Fields("sin011").Value = sin011
                                                ' tin010 and int010 record which store row this
                                                ' working row came from. Modes 3, 4 and 6 later find
                                                ' that store row again through these two fields.
                                                ' int011 keeps the store's own int010.
                                                rclst(0).Fields("tin010").Value = rclst(4).Fields("tin000").Value
                                                rclst(0).Fields("int010").Value = rclst(4).Fields("int000").Value
                                                rclst(0).Fields("int011").Value = rclst(4).Fields("int010").Value
                                                ' int012 is reset to 0 on every write into the
                                                ' working set, whatever the source held.
                                                rclst(0).Fields("int012").Value = 0
                                                rclst(0).Fields("vch010").Value = strTempCode
                                                rclst(0).Fields("vch011").Value = rclst(4).Fields("vch011").Value
                                                '============>003000
                                                If bolTMP = True Then
                                                    ' With bolTMP False an overwrite leaves the working
                                                    ' row's existing vch012 alone. Only the insert
                                                    ' branches substitute strSIN07.
                                                    rclst(0).Fields("vch012").Value = rclst(4).Fields("vch012").Value
                                                End If
                                                '<===
                                                rclst(0).Fields("tex010").Value = rclst(4).Fields("tex010").Value
                                                rclst(0).Fields("tex011").Value = rclst(4).Fields("tex011").Value
                                                rclst(0).Fields("dat010").Value = rclst(4).Fields("dat010").Value
                                                ' When the Update fails it is logged and cancelled,
                                                ' and the two calls below still run.
                                                If Rs.Update(rclst(0)) = False Then
                                                    Log(1, Rs.Exception, EventLogEntryType.Warning)
                                                    Rs.CancelUpdate(rclst(0))
                                                End If
                                                ' int001, tin010 and int010 are read back from
                                                ' rclst(0) after the Update, so this call gets the
                                                ' new store link and must stay after it.
                                                Call E000PatSub(intTool, 10, lngUID, rclst(0).Fields("int001").Value, rclst(0).Fields("tin010").Value, rclst(0).Fields("int010").Value)
                                                ' Only the overwrite branches call E000PatSub and
                                                ' E000GetDat. The numbered-copy and plain-insert
                                                ' branches add the row and call neither.
                                                Call E000GetDat(frm, 0, 10)
                                            ' This branch runs without a prompt when an earlier
                                            ' answer left 7 in the setting, that is Yes to the
                                            ' second "all" question after a numbered copy.
                                            Case 7  '貼付け
                                                ' K is 0 on entry in these modes, so numbering
                                                ' starts at 1.
                                                K = K + 1
                                                ' Finds the first free numbered name by appending 1,
                                                ' 2, 3… to the clashing name. If "Plan" and "Plan1"
                                                ' already exist in this tab, the copy becomes
                                                ' "Plan2". K = -1 marks success. If a lookup cannot
                                                ' be opened, the loop exits with K still positive
                                                ' and no row is added.
                                                Do While K > 0
                                                    ' The query fetches only vch010, because it only
                                                    ' tests whether the candidate exists. Replace
                                                    ' doubles single quotes before the suffix is added,
                                                    ' so "It's" with K = 2 becomes 'It''s2' in the SQL.
                                                    strSQL = "SELECT vch010 FROM t_0010" _
                                                    & " WHERE tin000 = " & (intTool + 10) _
                                                    & " AND int000 = " & lngUID _
                                                    & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag _
                                                    & " AND vch010 = '" & Replace(strTempCode, "'", "''") & K & "'"
                                                    ' rclst(1) is opened read-only for each candidate
                                                    ' name and closed in Finally before the next
                                                    ' candidate is tried.
                                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL) = True Then
                                                        Try
                                                            If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                                ' The candidate is taken, so only the suffix
                                                                ' advances. strTempCode itself stays unsuffixed
                                                                ' until a free name is found.
                                                                K = K + 1
                                                            Else
                                                                ' Appending K here also changes the name the insert
                                                                ' below writes.
                                                                strTempCode = strTempCode & K
                                                                K = -1
                                                            End If
                                                        Catch oExcept As Exception
                                                            Log(2, oExcept.Message, EventLogEntryType.Error)
                                                        Finally
                                                            Rs.Close(rclst(1))
                                                        End Try
                                                    Else
                                                        Log(3, Rs.Exception, EventLogEntryType.Warning)
                                                        Exit Do
                                                    End If
                                                Loop
                                                ' K reaches -1 only through the branch that found a
                                                ' free name. Every other exit from the loop leaves
                                                ' it positive, so no row is inserted.
                                                If K = -1 Then
                                                    ' The new row is added through rclst(0), the
                                                    ' recordset opened on the clash query. It was opened
                                                    ' with the 2, 3 arguments so that it can accept
                                                    ' inserts.
                                                    If Rs.AddNew(rclst(0)) = True Then
                                                        ' The key columns tin000, int000 and int001 are set
                                                        ' only on inserted rows. The overwrite branches
                                                        ' never touch them.
                                                        rclst(0).Fields("tin000").Value = (intTool + 10)
                                                        rclst(0).Fields("int000").Value = lngUID
                                                        ' New int001 values come from lngNID alone, so the
                                                        ' caller must pass the highest int001 already in use
                                                        ' for this user. The increment goes back to the
                                                        ' caller through ByRef: pass 15, the new row gets
                                                        ' 16, and the caller sees 16.
                                                        lngNID = lngNID + 1
                                                        rclst(0).Fields("int001").Value = lngNID
                                                        rclst(0).Fields("sin000").Value = rclst(4).Fields("sin000").Value
                                                        rclst(0).Fields("vch000").Value = rclst(4).Fields("vch000").Value
                                                        rclst(0).Fields("sin001").Value = rclst(4).Fields("sin001").Value
                                                        ' sin002 ties the row to the current tab through the
                                                        ' tab page's Tag. The clash queries filter on the
                                                        ' same Tag value.
                                                        rclst(0).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                        rclst(0).Fields("sin003").Value = False
                                                        rclst(0).Fields("sin004").Value = True
                                                        rclst(0).Fields("sin010").Value = False
                                                        ' Same caption parsing as in the overwrite branch:
                                                        ' the number after "(変更" up to ")", or 0.
                                                        Dim sin011 As Short = 0
                                                        Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                                        If pageTagText.IndexOf("(変更") > -1 Then
                                                            pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                            If pageTagText.IndexOf(")") > -1 Then
                                                                pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                                If IsNumeric(pageTagText) Then
                                                                    sin011 = CInt(pageTagText)
                                                                End If
                                                            End If
                                                        End If
                                                        rclst(0).Fields("sin011").Value = sin011
                                                        ' On a new row the link to the store row is built
                                                        ' exactly as in the overwrite branch.
                                                        rclst(0).Fields("tin010").Value = rclst(4).Fields("tin000").Value
                                                        rclst(0).Fields("int010").Value = rclst(4).Fields("int000").Value
                                                        rclst(0).Fields("int011").Value = rclst(4).Fields("int010").Value
                                                        rclst(0).Fields("int012").Value = 0
                                                        ' vch010 receives the suffixed name found by the
                                                        ' loop above, for example "Plan2".
                                                        rclst(0).Fields("vch010").Value = strTempCode
                                                        rclst(0).Fields("vch011").Value = rclst(4).Fields("vch011").Value
                                                        '============>003000
                                                        '-----> 2019/01/31
                                                        If bolTMP = True Then
                                                            ' With bolTMP True the store's own vch012 is copied.
                                                            rclst(0).Fields("vch012").Value = rclst(4).Fields("vch012").Value
                                                        Else
                                                            ' With bolTMP False the new row joins the group
                                                            ' E000Group reported, through its strSIN07 value.
                                                            rclst(0).Fields("vch012").Value = strSIN07
                                                        End If
                                                        '<======
                                                        '<===
                                                        rclst(0).Fields("tex010").Value = rclst(4).Fields("tex010").Value
                                                        rclst(0).Fields("tex011").Value = rclst(4).Fields("tex011").Value
                                                        rclst(0).Fields("dat010").Value = rclst(4).Fields("dat010").Value
                                                        ' dat020 is cleared only on new rows. An overwrite
                                                        ' keeps its old value.
                                                        rclst(0).Fields("dat020").Value = DBNull.Value
                                                        ' intSINC carries on from its value after the
                                                        ' E000Group call, and each new row takes the next
                                                        ' sin020.
                                                        intSINC += 1
                                                        ' sin020 follows intSINC. If E000Group left intSINC
                                                        ' at 4, this new row gets 5.
                                                        rclst(0).Fields("sin020").Value = intSINC
                                                        ' New rows from the store start with sin021 = 1,
                                                        ' sin022 = 0 and vch021 = " - ". The paste paths of
                                                        ' mode 2 copy these three from the source row
                                                        ' instead.
                                                        rclst(0).Fields("sin021").Value = 1
                                                        rclst(0).Fields("sin022").Value = 0
                                                        rclst(0).Fields("vch021").Value = " - "
                                                        If Rs.Update(rclst(0)) = False Then
                                                            Log(4, Rs.Exception, EventLogEntryType.Warning)
                                                            Rs.CancelUpdate(rclst(0))
                                                        End If
                                                    Else
                                                        Log(5, Rs.Exception, EventLogEntryType.Warning)
                                                    End If
                                                End If
                                            ' Any value other than 6 or 7 lands here, including 0
                                            ' and 2, which other branches store on purpose so that
                                            ' the next clash asks again.
                                            Case Else
                                                ' The reply is stored straight into the setting as a
                                                ' DialogResult value: Yes is 6, No is 7, Cancel is
                                                ' 2. When str010 is Nothing there is no "all" prompt
                                                ' afterwards, so a Yes or No stays in the setting.
                                                ' Later clashes in later calls then overwrite (6) or
                                                ' number (7) without asking, until something sets it
                                                ' back.
                                                My.Settings.Q000F_Action = MessageBox.Show(strTempCode & " は既に同じ名称が存在します。上書きしますか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                                Select Case My.Settings.Q000F_Action
                                                    ' Cancel writes nothing. Both the clashing working
                                                    ' row and the store row are left as they were.
                                                    Case 2   '終了
                                                    ' Yes overwrites the clashing working row with the
                                                    ' same field assignments as the silent overwrite
                                                    ' above.
                                                    Case 6   '複製　上書き
                                                        rclst(0).Fields("sin000").Value = rclst(4).Fields("sin000").Value
                                                        rclst(0).Fields("vch000").Value = rclst(4).Fields("vch000").Value
                                                        rclst(0).Fields("sin001").Value = rclst(4).Fields("sin001").Value
                                                        rclst(0).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                        rclst(0).Fields("sin003").Value = False
                                                        rclst(0).Fields("sin004").Value = True
                                                        rclst(0).Fields("sin010").Value = False
                                                        ' Same caption parsing: the number after "(変更" up to
                                                        ' ")", or 0.
                                                        Dim sin011 As Short = 0
                                                        Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                                        If pageTagText.IndexOf("(変更") > -1 Then
                                                            pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                            If pageTagText.IndexOf(")") > -1 Then
                                                                pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                                If IsNumeric(pageTagText) Then
                                                                    sin011 = CInt(pageTagText)
                                                                End If
                                                            End If
                                                        End If
                                                        rclst(0).Fields("sin011").Value = sin011
                                                        rclst(0).Fields("tin010").Value = rclst(4).Fields("tin000").Value
                                                        rclst(0).Fields("int010").Value = rclst(4).Fields("int000").Value
                                                        rclst(0).Fields("int011").Value = rclst(4).Fields("int010").Value
                                                        rclst(0).Fields("int012").Value = 0
                                                        rclst(0).Fields("vch010").Value = strTempCode
                                                        rclst(0).Fields("vch011").Value = rclst(4).Fields("vch011").Value
                                                        '============>003000
                                                        If bolTMP = True Then
                                                            rclst(0).Fields("vch012").Value = rclst(4).Fields("vch012").Value
                                                        End If
                                                        '<===
                                                        rclst(0).Fields("tex010").Value = rclst(4).Fields("tex010").Value
                                                        rclst(0).Fields("tex011").Value = rclst(4).Fields("tex011").Value
                                                        rclst(0).Fields("dat010").Value = rclst(4).Fields("dat010").Value
                                                        If Rs.Update(rclst(0)) = False Then
                                                            Log(6, Rs.Exception, EventLogEntryType.Warning)
                                                            Rs.CancelUpdate(rclst(0))
                                                        End If
                                                        ' As in the other overwrite branch, these read the
                                                        ' updated link back from rclst(0) and must stay
                                                        ' after the Update.
                                                        Call E000PatSub(intTool, 10, lngUID, rclst(0).Fields("int001").Value, rclst(0).Fields("tin010").Value, rclst(0).Fields("int010").Value)
                                                        Call E000GetDat(frm, 0, 10)
                                                        ' The test is IsNot Nothing, so an empty string from
                                                        ' the caller also brings up this prompt. The name
                                                        ' choice above treats Nothing and "" alike.
                                                        If str010 IsNot Nothing Then
                                                            ' Yes keeps 6, so later clashes overwrite without
                                                            ' asking. No sets 0, so the next clash asks again.
                                                            ' Cancel leaves 2, which also asks again.
                                                            My.Settings.Q000F_Action = MessageBox.Show("すべて上書きしますか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                                            Select Case My.Settings.Q000F_Action
                                                                Case 2   '終了
                                                                Case 6   　'すべて上書き する変更しない
                                                                    ' The setting already holds 6 after Yes. The
                                                                    ' explicit assignment keeps it there so that later
                                                                    ' clashes overwrite silently.
                                                                    My.Settings.Q000F_Action = 6
                                                                Case 7   　'すべて上書き しない（No)
                                                                    '最終selectに使用
                                                                    My.Settings.Q000F_Action = 0
                                                            End Select
                                                        End If
                                                    ' No from the first prompt leads here, to a numbered
                                                    ' copy of the store row.
                                                    Case 7  '貼付け
                                                        K = K + 1
                                                        Do While K > 0
                                                            ' This query differs from the earlier one only in
                                                            ' the spacing of "sin002=", which produces the same
                                                            ' SQL condition.
                                                            strSQL = "SELECT vch010 FROM t_0010" _
                                                            & " WHERE tin000 = " & (intTool + 10) _
                                                            & " AND int000 = " & lngUID _
                                                            & " AND sin002= " & frm.TabControl1.TabPages(intTabNO).Tag _
                                                            & " AND vch010 = '" & Replace(strTempCode, "'", "''") & K & "'"
                                                            If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL) = True Then
                                                                Try
                                                                    If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                                        K = K + 1
                                                                    Else
                                                                        strTempCode = strTempCode & K
                                                                        K = -1
                                                                    End If
                                                                Catch oExcept As Exception
                                                                    Log(7, oExcept.Message, EventLogEntryType.Error)
                                                                Finally
                                                                    Rs.Close(rclst(1))
                                                                End Try
                                                            Else
                                                                Log(8, Rs.Exception, EventLogEntryType.Warning)
                                                                Exit Do
                                                            End If
                                                        Loop
                                                        ' Same rule as above: the copy is inserted only when
                                                        ' a free numbered name was found.
                                                        If K = -1 Then
                                                            If Rs.AddNew(rclst(0)) = True Then
                                                                rclst(0).Fields("tin000").Value = (intTool + 10)
                                                                rclst(0).Fields("int000").Value = lngUID
                                                                ' Each inserted row takes the next int001 from
                                                                ' lngNID, and the caller sees the increment.
                                                                lngNID = lngNID + 1
                                                                rclst(0).Fields("int001").Value = lngNID
                                                                rclst(0).Fields("sin000").Value = rclst(4).Fields("sin000").Value
                                                                rclst(0).Fields("vch000").Value = rclst(4).Fields("vch000").Value
                                                                rclst(0).Fields("sin001").Value = rclst(4).Fields("sin001").Value
                                                                rclst(0).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                                rclst(0).Fields("sin003").Value = False
                                                                rclst(0).Fields("sin004").Value = True
                                                                rclst(0).Fields("sin010").Value = False
                                                                Dim sin011 As Short = 0
                                                                Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                                                If pageTagText.IndexOf("(変更") > -1 Then
                                                                    pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                                    If pageTagText.IndexOf(")") > -1 Then
                                                                        pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                                        If IsNumeric(pageTagText) Then
                                                                            sin011 = CInt(pageTagText)
                                                                        End If
                                                                    End If
                                                                End If
                                                                rclst(0).Fields("sin011").Value = sin011
                                                                rclst(0).Fields("tin010").Value = rclst(4).Fields("tin000").Value
                                                                rclst(0).Fields("int010").Value = rclst(4).Fields("int000").Value
                                                                rclst(0).Fields("int011").Value = rclst(4).Fields("int010").Value
                                                                rclst(0).Fields("int012").Value = 0
                                                                rclst(0).Fields("vch010").Value = strTempCode
                                                                rclst(0).Fields("vch011").Value = rclst(4).Fields("vch011").Value
                                                                '============>003000
                                                                '-----> 2019/01/31
                                                                If bolTMP = True Then
                                                                    rclst(0).Fields("vch012").Value = rclst(4).Fields("vch012").Value
                                                                Else
                                                                    rclst(0).Fields("vch012").Value = strSIN07
                                                                End If
                                                                '<======
                                                                '<===
                                                                rclst(0).Fields("tex010").Value = rclst(4).Fields("tex010").Value
                                                                rclst(0).Fields("tex011").Value = rclst(4).Fields("tex011").Value
                                                                rclst(0).Fields("dat010").Value = rclst(4).Fields("dat010").Value
                                                                rclst(0).Fields("dat020").Value = DBNull.Value
                                                                intSINC += 1
                                                                rclst(0).Fields("sin020").Value = intSINC
                                                                rclst(0).Fields("sin021").Value = 1
                                                                rclst(0).Fields("sin022").Value = 0
                                                                rclst(0).Fields("vch021").Value = " - "
                                                                If Rs.Update(rclst(0)) = False Then
                                                                    Log(9, Rs.Exception, EventLogEntryType.Warning)
                                                                    Rs.CancelUpdate(rclst(0))
                                                                End If
                                                            Else
                                                                Log(10, Rs.Exception, EventLogEntryType.Warning)
                                                            End If
                                                        End If
                                                        ' As in the overwrite branch, the follow-up question
                                                        ' appears only when the caller passed a str010, an
                                                        ' empty string included.
                                                        If str010 IsNot Nothing Then
                                                            ' Here Yes stores 7, so later clashes get a numbered
                                                            ' copy without asking. No sets 0.
                                                            My.Settings.Q000F_Action = MessageBox.Show("すべて上書きしませんか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                                            Select Case My.Settings.Q000F_Action
                                                                Case 2   '終了
                                                                Case 6   　'すべて上書き する変更しない
                                                                    ' Yes on this question stores 7, so later clashes
                                                                    ' make numbered copies silently.
                                                                    My.Settings.Q000F_Action = 7
                                                                Case 7   　'すべて上書き しない（No ）
                                                                    ' No stores 0, so later clashes prompt again.
                                                                    My.Settings.Q000F_Action = 0
                                                            End Select
                                                        End If
                                                End Select
                                        End Select
                                    Else
                                        ' No clash: the same new-row fields as a numbered
                                        ' copy, keeping the original name.
                                        If Rs.AddNew(rclst(0)) = True Then
                                            rclst(0).Fields("tin000").Value = (intTool + 10)
                                            rclst(0).Fields("int000").Value = lngUID
                                            ' Same numbering as for a numbered copy: next int001
                                            ' from lngNID, returned to the caller.
                                            lngNID = lngNID + 1
                                            rclst(0).Fields("int001").Value = lngNID
                                            rclst(0).Fields("sin000").Value = rclst(4).Fields("sin000").Value
                                            rclst(0).Fields("vch000").Value = rclst(4).Fields("vch000").Value
                                            rclst(0).Fields("sin001").Value = rclst(4).Fields("sin001").Value
                                            rclst(0).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                            rclst(0).Fields("sin003").Value = False
                                            rclst(0).Fields("sin004").Value = True
                                            rclst(0).Fields("sin010").Value = False
                                            Dim sin011 As Short = 0
                                            Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                            If pageTagText.IndexOf("(変更") > -1 Then
                                                pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                If pageTagText.IndexOf(")") > -1 Then
                                                    pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                    If IsNumeric(pageTagText) Then
                                                        sin011 = CInt(pageTagText)
                                                    End If
                                                End If
                                            End If
                                            rclst(0).Fields("sin011").Value = sin011
                                            rclst(0).Fields("tin010").Value = rclst(4).Fields("tin000").Value
                                            rclst(0).Fields("int010").Value = rclst(4).Fields("int000").Value
                                            rclst(0).Fields("int011").Value = rclst(4).Fields("int010").Value
                                            rclst(0).Fields("int012").Value = 0
                                            rclst(0).Fields("vch010").Value = strTempCode
                                            rclst(0).Fields("vch011").Value = rclst(4).Fields("vch011").Value
                                            '============>003000
                                            If bolTMP = True Then
                                                rclst(0).Fields("vch012").Value = rclst(4).Fields("vch012").Value
                                            Else
                                                ' For new rows with bolTMP False, vch012 takes
                                                ' strSIN07 from E000Group instead of the store
                                                ' value.
                                                rclst(0).Fields("vch012").Value = strSIN07
                                            End If
                                            '<===
                                            rclst(0).Fields("tex010").Value = rclst(4).Fields("tex010").Value
                                            rclst(0).Fields("tex011").Value = rclst(4).Fields("tex011").Value
                                            rclst(0).Fields("dat010").Value = rclst(4).Fields("dat010").Value
                                            rclst(0).Fields("dat020").Value = DBNull.Value
                                            intSINC += 1
                                            rclst(0).Fields("sin020").Value = intSINC
                                            rclst(0).Fields("sin021").Value = 1
                                            rclst(0).Fields("sin022").Value = 0
                                            rclst(0).Fields("vch021").Value = " - "
                                            If Rs.Update(rclst(0)) = False Then
                                                Log(11, Rs.Exception, EventLogEntryType.Warning)
                                                Rs.CancelUpdate(rclst(0))
                                            End If
                                        Else
                                            Log(12, Rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch oExcept As Exception
                                    ' An exception anywhere in the clash handling or insert is
                                    ' logged here. The rest of that handling is skipped, and the
                                    ' Finally below still closes rclst(0).
                                    Log(13, oExcept.Message, EventLogEntryType.Error)
                                Finally
                                    ' Each slot of rclst is closed in Finally because the same
                                    ' slots are reopened by later steps of the same mode.
                                    Rs.Close(rclst(0))
                                End Try
                            Else
                                ' Failing to open the working-set lookup is reported to the user
                                ' and nothing is written.
                                Log(14, Rs.Exception, EventLogEntryType.Warning)
                                Beep()
                                ' Besides the message, the setting gets the Cancel value 2. On
                                ' the next clash that value reaches Case Else and asks again.
                                MessageBox.Show("明細データが異常です。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                My.Settings.Q000F_Action = 2
                            End If
                        End If
                    Catch oExcept As Exception
                        Log(15, oExcept.Message, EventLogEntryType.Error)
                    Finally
                        ' The store row stays open until here because every branch above may copy
                        ' from it.
                        Rs.Close(rclst(4))
                    End Try
                Else
                    ' When the store lookup cannot be opened, the failure is only logged. The
                    ' progress display is still closed below.
                    Log(16, Rs.Exception, EventLogEntryType.Warning)
                End If
                PBar(4)
                PBar(1)
            ' Mode 1 deletes working rows through E000PatDel. It touches neither t_1010 nor the
            ' work area.
            Case 1      'テンプレート 削除
                PBar(-1, 2, "テンプレート 削除中")
                PBar(4)
                ' Controls are found by name with the tab index appended ("SplitContainer2"
                ' for tab 2), so each tab page must hold controls named that way. A missing
                ' control leaves sps Nothing, and the Panel access below then throws outside
                ' any Try in this routine.
                sps = CType(frm.TabControl1.TabPages(intTabNO).Controls("SplitContainer" & intTabNO.ToString), SplitContainer)
                ' TabControl1.Tag picks what is deleted. -1 deletes every working row of this
                ' tab, 1 deletes the items selected in GistView with their group members, and
                ' anything else deletes the items selected in ListView. A Tag of Nothing
                ' converts to 0 and takes the ListView branch.
                Select Case CShort(frm.TabControl1.Tag)
                    Case -1 'A(全部)選択
                        ' The query takes every working row of this user in this tab, headers and
                        ' members alike, with no ordering.
                        strSQL = SQL_SELECT_FROM("t_0010") _
                          & " WHERE tin000 = " & (intTool + 10) _
                          & " AND int000 = " & lngUID _
                          & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag
                        ' The recordset is opened read-only because it is only walked. E000PatDel
                        ' does the deleting for each int001 read from it.
                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL) = True Then
                            Try
                                ' An empty tab makes MoveFirst return False, and nothing is
                                ' deleted.
                                If Rs.MoveFirst(rclst(0)) = True Then
                                    Do While rclst(0).EOF = False
                                        ' E000PatDel receives intTool and 10, the working-area
                                        ' offset, together with lngUID and this int001.
                                        intNID = rclst(0).Fields("int001").Value
                                        ' Stops at the first row E000PatDel reports as failed.
                                        ' Rows after it stay.
                                        If E000PatDel(intTool, 10, lngUID, intNID) = True Then
                                        Else
                                            Exit Do
                                        End If
                                        ' Moves on only after a successful delete, because a
                                        ' failure has already left the loop.
                                        rclst(0).MoveNext()
                                    Loop
                                End If
                            Catch oExcept As Exception
                                Log(31, oExcept.Message, EventLogEntryType.Error)
                            Finally
                                Rs.Close(rclst(0))
                            End Try
                        Else
                            Log(32, Rs.Exception, EventLogEntryType.Warning)
                        End If
                    Case 1  '種①選択
                        ' Group items live in the GistView of Panel1. Single templates live in the
                        ' ListView of Panel2, which the other branches use.
                        lsv = CType(sps.Panel1.Controls("GistView" & intTabNO.ToString), ListView)
                        ' The loop visits every item and acts only on the selected ones, in list
                        ' order.
                        For Each lst As ListViewItem In lsv.Items
                            If lst.Selected = True Then
                                ' The item name minus its first character is the row's int001.
                                ' A remainder that is not a whole number makes CInt throw
                                ' here.
                                If E000PatDel(intTool, 10, lngUID, CInt(Mid(lst.Name, 2))) = True Then
                                Else
                                    Exit For
                                End If
                                ' After the selected header is deleted, its members go too:
                                ' rows of this tab that are not headers (sin003 <> -1) and
                                ' whose vch012 equals the item's text, in sin020 order.
                                strSQL = SQL_SELECT_FROM("t_0010") _
                                  & " WHERE tin000 = " & (intTool + 10) _
                                  & " AND int000 = " & lngUID _
                                  & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag _
                                  & " AND sin003 <> -1" _
                                  & " AND vch012 = '" & Replace(lst.Text, "'", "''") & "'" _
                                  & " ORDER BY sin020"
                                ' rclst(3) is used only by this member lookup.
                                If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(3), strSQL) = True Then
                                    Try
                                        If Rs.MoveFirst(rclst(3)) = True Then
                                            Do While rclst(3).EOF = False
                                                intNID = rclst(3).Fields("int001").Value
                                                ' Members are deleted one at a time in sin020 order.
                                                If E000PatDel(intTool, 10, lngUID, intNID) = True Then
                                                Else
                                                    ' Exit For leaves the For Each over the selected
                                                    ' items, not just this Do loop. One failed member
                                                    ' delete therefore stops the rest of the selection.
                                                    Exit For
                                                End If
                                                ' The loop moves on only after a successful delete,
                                                ' because a failure has already left the For Each.
                                                rclst(3).MoveNext()
                                            Loop
                                        End If
                                    Catch oExcept As Exception
                                        Log(85, oExcept.Message, EventLogEntryType.Error)
                                    Finally
                                        Rs.Close(rclst(3))
                                    End Try
                                Else
                                    Log(86, Rs.Exception, EventLogEntryType.Warning)
                                End If
                            End If
                        Next
                    ' Covers every Tag value other than -1 and 1.
                    Case Else  '種②選択
                        ' Unlike the GistView branch, no group members are looked up here. Only
                        ' the selected rows themselves are deleted.
                        lsv = CType(sps.Panel2.Controls("ListView" & intTabNO.ToString), ListView)
                        For Each lst As ListViewItem In lsv.Items
                            If lst.Selected = True Then
                                ' Same item-name rule as in the GistView branch; the first
                                ' failure stops the rest of the selection.
                                If E000PatDel(intTool, 10, lngUID, CInt(Mid(lst.Name, 2))) = True Then
                                Else
                                    Exit For
                                End If
                            End If
                        Next
                End Select
                PBar(4)
                PBar(1)
            ' Mode 2 tries three paths in turn: a frame, then group headers, then ordinary rows.
            ' Each path reads rows whose tin000 is intTool plus the Work_ID setting, and intPaste
            ' stops the later paths once one has run.
            Case 2      'テンプレート 貼付け
                PBar(-1, 2, "テンプレート 貼り付け中")
                PBar(4)
                ' First paste path. A work row (tin000 = intTool + Work_ID) with sin002 = -1
                ' is a top-level frame. Only the first such row is used. When one exists, it
                ' and its children are pasted, and intPaste = -1 keeps the two other paths
                ' from running.
                strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & (intTool + My.Settings.Work_ID) & " AND sin002 = -1"
                ' The frame source is read-only. Only the first row the query returns is used.
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL) = True Then
                    Try
                        If Not rclst(0).BOF And Not rclst(0).EOF Then
                            ' These three values belong to the source frame. lngPID and intNID are
                            ' passed to E000MeiSub, and intSOC is used to find the frame's
                            ' children.
                            lngPID = rclst(0).Fields("int000").Value
                            intNID = rclst(0).Fields("int001").Value
                            ' Children of a frame carry the frame's sin020 in their sin002. The
                            ' source frame's sin020, held in intSOC, therefore selects its
                            ' children further down.
                            intSOC = rclst(0).Fields("sin020").Value
                            ' The query takes all of this user's frames (sin002 = -1) with no tab
                            ' filter. The new frame's sin020 is numbered across all of them.
                            strSQL = SQL_SELECT_FROM("t_0010") _
                                   & " WHERE tin000 = " & (intTool + 10) _
                                   & " AND int000 = " & lngUID _
                                   & " AND sin002 = -1" _
                                   & " ORDER BY sin020"
                            ' Opened with the 2, 3 arguments because the new frame is added
                            ' through this recordset after MoveLast.
                            If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                Try
                                    ' The rows are ordered by sin020, so MoveLast lands on the
                                    ' highest one, and the pasted frame gets that plus one: a
                                    ' last sin020 of 7 gives 8. An empty set leaves intSINM at
                                    ' 0, so the first frame gets 1.
                                    If Rs.MoveLast(rclst(1)) = True Then
                                        intSINM = rclst(1).Fields("sin020").Value
                                    End If
                                    If Rs.AddNew(rclst(1)) = True Then
                                        ' Copies every column first, since both recordsets are
                                        ' t_0010. The key columns are then overwritten below
                                        ' so the row belongs to this user's working set.
                                        For Each f As Object In rclst(0).Fields
                                            ' Copying by field name works because source and
                                            ' target are both t_0010 and share one column set.
                                            rclst(1).Fields(f.Name).Value = rclst(0).Fields(f.Name).Value
                                        Next
                                        rclst(1).Fields("tin000").Value = (intTool + 10)
                                        rclst(1).Fields("int000").Value = lngUID
                                        lngNID = lngNID + 1
                                        rclst(1).Fields("int001").Value = lngNID
                                        ' Only the pasted frame takes sin000 from frm.intDisp.
                                        ' Its children keep the source value.
                                        rclst(1).Fields("sin000").Value = frm.intDisp
                                        intSINM = intSINM + 1
                                        rclst(1).Fields("sin020").Value = intSINM
                                        ' A failed Update is logged and cancelled. The children
                                        ' are still pasted below.
                                        If Rs.Update(rclst(1)) = False Then
                                            Log(23, Rs.Exception, EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rclst(1))
                                        End If
                                    Else
                                        Log(24, Rs.Exception, EventLogEntryType.Warning)
                                    End If
                                Catch oExcept As Exception
                                    Log(25, oExcept.Message, EventLogEntryType.Error)
                                Finally
                                    Rs.Close(rclst(1))
                                End Try
                            Else
                                Log(26, Rs.Exception, EventLogEntryType.Warning)
                            End If
                            ' Called with the source keys (lngPID, intNID) and the new row's
                            ' lngNID, after the frame row is written.
                            Call E000MeiSub(frm, intTool, lngPID, lngUID, intNID, lngNID)
                            strSQL = SQL_SELECT_FROM("t_0010")
                            ' The whole table is opened only as a target for AddNew. None of
                            ' its rows are read.
                            If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                Try
                                    strSQL = SQL_SELECT_FROM("t_0010") _
                                           & " WHERE tin000 = " & (intTool + My.Settings.Work_ID) _
                                           & " AND sin002 = " & intSOC.ToString & " ORDER BY int000, int001"
                                    ' Children are read in int000, int001 order, so their new
                                    ' int001 values follow the source order.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(2), strSQL) = True Then
                                        Try
                                            If Rs.MoveFirst(rclst(2)) = True Then
                                                ' Each child is copied into the working set, and
                                                ' E000MeiSub is called with its source keys and its
                                                ' new int001.
                                                Do While rclst(2).EOF = False
                                                    ' lngPID is ByRef, so the caller's value is
                                                    ' overwritten by the last source row handled.
                                                    lngPID = rclst(2).Fields("int000").Value
                                                    intNID = rclst(2).Fields("int001").Value
                                                    If Rs.AddNew(rclst(1)) = True Then
                                                        rclst(1).Fields("tin000").Value = (intTool + 10)
                                                        rclst(1).Fields("int000").Value = lngUID
                                                        lngNID = lngNID + 1
                                                        rclst(1).Fields("int001").Value = lngNID
                                                        rclst(1).Fields("sin000").Value = rclst(2).Fields("sin000").Value
                                                        rclst(1).Fields("vch000").Value = rclst(2).Fields("vch000").Value
                                                        rclst(1).Fields("sin001").Value = rclst(2).Fields("sin001").Value
                                                        ' This is the new frame's sin020, which makes the
                                                        ' copy a child of the pasted frame.
                                                        rclst(1).Fields("sin002").Value = intSINM
                                                        rclst(1).Fields("sin003").Value = rclst(2).Fields("sin003").Value
                                                        ' Like every copy into the working set, pasted
                                                        ' children get sin004 True and sin010 False. sin003
                                                        ' is copied from the source.
                                                        rclst(1).Fields("sin004").Value = True
                                                        rclst(1).Fields("sin010").Value = False
                                                        rclst(1).Fields("sin011").Value = rclst(2).Fields("sin011").Value
                                                        rclst(1).Fields("tin010").Value = rclst(2).Fields("tin010").Value
                                                        rclst(1).Fields("int010").Value = rclst(2).Fields("int010").Value
                                                        rclst(1).Fields("int011").Value = rclst(2).Fields("int011").Value
                                                        ' int012 is reset and dat020 is cleared on each
                                                        ' pasted child.
                                                        rclst(1).Fields("int012").Value = 0
                                                        rclst(1).Fields("vch010").Value = rclst(2).Fields("vch010").Value
                                                        rclst(1).Fields("vch011").Value = rclst(2).Fields("vch011").Value
                                                        rclst(1).Fields("vch012").Value = rclst(2).Fields("vch012").Value
                                                        rclst(1).Fields("tex010").Value = rclst(2).Fields("tex010").Value
                                                        rclst(1).Fields("tex011").Value = rclst(2).Fields("tex011").Value
                                                        rclst(1).Fields("dat010").Value = rclst(2).Fields("dat010").Value
                                                        rclst(1).Fields("dat020").Value = DBNull.Value
                                                        ' Children keep their source sin020, sin021, sin022
                                                        ' and vch021, so their order and settings inside the
                                                        ' frame carry over.
                                                        rclst(1).Fields("sin020").Value = rclst(2).Fields("sin020").Value
                                                        rclst(1).Fields("sin021").Value = rclst(2).Fields("sin021").Value
                                                        rclst(1).Fields("sin022").Value = rclst(2).Fields("sin022").Value
                                                        rclst(1).Fields("vch021").Value = rclst(2).Fields("vch021").Value
                                                        If Rs.Update(rclst(1)) = True Then
                                                            ' E000MeiSub runs only when this child's Update
                                                            ' succeeded.
                                                            Call E000MeiSub(frm, intTool, lngPID, lngUID, intNID, lngNID)
                                                        Else
                                                            Log(27, Rs.Exception, EventLogEntryType.Warning)
                                                            Rs.CancelUpdate(rclst(1))
                                                        End If
                                                    Else
                                                        Log(28, Rs.Exception, EventLogEntryType.Warning)
                                                    End If
                                                    ' MoveNext runs whatever happened to this child, so
                                                    ' one failed child does not stop the others.
                                                    rclst(2).MoveNext()
                                                Loop
                                            End If
                                        Catch oExcept As Exception
                                            ' Codes 31 and 32 are logged by several blocks in
                                            ' this routine, so the code alone does not identify
                                            ' the block.
                                            Log(31, oExcept.Message, EventLogEntryType.Error)
                                        Finally
                                            Rs.Close(rclst(2))
                                        End Try
                                    Else
                                        Log(32, Rs.Exception, EventLogEntryType.Warning)
                                    End If
                                Catch oExcept As Exception
                                    Log(29, oExcept.Message, EventLogEntryType.Error)
                                Finally
                                    Rs.Close(rclst(1))
                                End Try
                            Else
                                Log(30, Rs.Exception, EventLogEntryType.Warning)
                                Beep()
                                ' The working table could not be opened for the children. The
                                ' frame row may already be written, and intPaste is still set
                                ' to -1 below.
                                MessageBox.Show("明細データが異常です。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                            ' This is set inside the found-a-frame branch, so an empty frame query
                            ' leaves intPaste at 0. So does an exception thrown before this point.
                            intPaste = -1
                        End If
                    Catch oExcept As Exception
                        Log(31, oExcept.Message, EventLogEntryType.Error)
                    Finally
                        Rs.Close(rclst(0))
                    End Try
                Else
                    Log(32, Rs.Exception, EventLogEntryType.Warning)
                End If
                ' Second paste path. Group headers (sin003 = -1) in the work area are pasted
                ' into the current tab. Their members are found by vch012 matching the
                ' header's original vch010, then re-pointed at the header's name, which may
                ' now carry a number.
                If intPaste = 0 Then
                    'A(全部)選択
                    strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & (intTool + My.Settings.Work_ID) & " AND sin003 = -1 ORDER BY sin020"
                    ' Headers are read from the work area in sin020 order, with no filter on their
                    ' source tab.
                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL) = True Then
                        Try
                            If Rs.MoveFirst(rclst(0)) = True Then
                                Do While rclst(0).EOF = False
                                    ' The header's sin002 in the work area is kept so that its
                                    ' members can be found within that same source tab.
                                    intSOC = rclst(0).Fields("sin002").Value
                                    ' strSIN07 keeps the header's original name for the member
                                    ' query below, because strTempCode may get a number
                                    ' appended.
                                    strSIN07 = rclst(0).Fields("vch010").Value
                                    ' strTempCode starts as the original header name and may gain
                                    ' a numeric suffix in the clash search below.
                                    strTempCode = rclst(0).Fields("vch010").Value
                                    strSQL = SQL_SELECT_FROM("t_0010") _
                                    & " WHERE tin000 = " & (intTool + 10) _
                                    & " AND int000 = " & lngUID _
                                    & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag _
                                    & " AND sin003 = -1 AND vch010 = '" & Replace(strTempCode, "'", "''") & "'"
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                        Try
                                            ' The clash test covers only headers (sin003 = -1)
                                            ' in this tab. Ordinary rows with the same vch010 do
                                            ' not count.
                                            If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                '重複のため処理選択
                                                K = 1
                                                ' The numbered-name search works as in the copy
                                                ' modes. With "Group" and "Group1" already taken as
                                                ' headers, the pasted header becomes "Group2".
                                                Do While K > 0
                                                    strSQL = "SELECT vch010 FROM t_0010" _
                                                    & " WHERE tin000 = " & (intTool + 10) _
                                                    & " AND int000 = " & lngUID _
                                                    & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag _
                                                    & " AND sin003 = -1 AND vch010 = '" & Replace(strTempCode, "'", "''") & K & "'"
                                                    ' Numbered names are checked against headers only,
                                                    ' matching the clash test above.
                                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(2), strSQL) = True Then
                                                        Try
                                                            ' The candidate is already a header of this tab, so
                                                            ' the next suffix is tried.
                                                            If Not rclst(2).BOF And Not rclst(2).EOF Then
                                                                K = K + 1
                                                            Else
                                                                strTempCode = strTempCode & K
                                                                K = -1
                                                            End If
                                                        Catch oExcept As Exception
                                                            Log(18, oExcept.Message, EventLogEntryType.Error)
                                                        Finally
                                                            Rs.Close(rclst(2))
                                                        End Try
                                                    Else
                                                        Log(19, Rs.Exception, EventLogEntryType.Warning)
                                                        Exit Do
                                                    End If
                                                Loop
                                                ' The header is inserted whether or not a numbered
                                                ' name was found. If the lookup could not be opened,
                                                ' the original name is kept.
                                                If K = -1 Then
                                                End If
                                            End If
                                        Catch oExcept As Exception
                                            ' An exception in the clash check is logged, and the
                                            ' header is still inserted below under whatever name
                                            ' strTempCode holds.
                                            Log(25, oExcept.Message, EventLogEntryType.Error)
                                        Finally
                                            Rs.Close(rclst(1))
                                        End Try
                                    Else
                                        Log(26, Rs.Exception, EventLogEntryType.Warning)
                                    End If
                                    ' All headers of the current tab, in sin020 order, are fetched
                                    ' so that MoveLast gives the highest one.
                                    strSQL = SQL_SELECT_FROM("t_0010") _
                                    & " WHERE tin000 = " & (intTool + 10) _
                                    & " AND int000 = " & lngUID _
                                    & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag _
                                    & " AND sin003 = -1" _
                                    & " ORDER BY sin020"
                                    ' Opened with the 2, 3 arguments because the new header is
                                    ' added through this recordset.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                        ' Reopened after the clash check has closed it, this
                                        ' time over all headers of the tab.
                                        Try
                                            ' The ordering by sin020 makes MoveLast give the
                                            ' highest header sin020 in this tab. The pasted
                                            ' header gets the next one, and an empty set
                                            ' continues from the current intSINM.
                                            If Rs.MoveLast(rclst(1)) = True Then
                                                intSINM = rclst(1).Fields("sin020").Value
                                            End If
                                            ' Headers are pasted in sin020 order of the work
                                            ' area, so the new sin020 values keep that order.
                                            If Rs.AddNew(rclst(1)) = True Then
                                                ' As with frames, every column is copied from the
                                                ' work-area header first, and the keys, tab, name
                                                ' and sin020 are overwritten after.
                                                For Each f As Object In rclst(0).Fields
                                                    rclst(1).Fields(f.Name).Value = rclst(0).Fields(f.Name).Value
                                                Next
                                                rclst(1).Fields("tin000").Value = (intTool + 10)
                                                rclst(1).Fields("int000").Value = lngUID
                                                lngNID = lngNID + 1
                                                rclst(1).Fields("int001").Value = lngNID
                                                ' The pasted header moves into the current tab. All
                                                ' other columns keep the source values copied above.
                                                rclst(1).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                ' vch010 takes the possibly suffixed name, the same
                                                ' value the members receive in vch012.
                                                rclst(1).Fields("vch010").Value = strTempCode
                                                intSINM += 1
                                                ' If the tab's highest header sin020 is 3, this
                                                ' header gets 4.
                                                rclst(1).Fields("sin020").Value = intSINM
                                                If Rs.Update(rclst(1)) = False Then
                                                    Log(23, Rs.Exception, EventLogEntryType.Warning)
                                                    Rs.CancelUpdate(rclst(1))
                                                End If
                                            Else
                                                Log(24, Rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        Catch oExcept As Exception
                                            Log(25, oExcept.Message, EventLogEntryType.Error)
                                        Finally
                                            Rs.Close(rclst(1))
                                        End Try
                                    Else
                                        Log(26, Rs.Exception, EventLogEntryType.Warning)
                                    End If
                                    ' The whole of t_0010 is opened again only as the insert
                                    ' target for the members.
                                    strSQL = SQL_SELECT_FROM("t_0010")
                                    ' The whole table is opened again only as the AddNew
                                    ' target for the members.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                        Try
                                            ' Members come from the source header's tab (intSOC,
                                            ' its sin002), must not be headers themselves, and
                                            ' are matched on the original header name.
                                            strSQL = SQL_SELECT_FROM("t_0010") _
                                                   & " WHERE tin000 = " & (intTool + My.Settings.Work_ID) _
                                                   & " AND sin002 = " & intSOC.ToString _
                                                   & " AND sin003 <> -1" _
                                                   & " AND vch012 = '" & Replace(strSIN07, "'", "''") & "' ORDER BY sin020"
                                            ' Members are read in sin020 order, so they are
                                            ' inserted in that order.
                                            If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(2), strSQL) = True Then
                                                Try
                                                    If Rs.MoveFirst(rclst(2)) = True Then
                                                        Do While rclst(2).EOF = False
                                                            lngPID = rclst(2).Fields("int000").Value
                                                            intNID = rclst(2).Fields("int001").Value
                                                            If Rs.AddNew(rclst(1)) = True Then
                                                                rclst(1).Fields("tin000").Value = (intTool + 10)
                                                                rclst(1).Fields("int000").Value = lngUID
                                                                lngNID = lngNID + 1
                                                                rclst(1).Fields("int001").Value = lngNID
                                                                rclst(1).Fields("sin000").Value = rclst(2).Fields("sin000").Value
                                                                ' Members keep their own columns; only the keys, the
                                                                ' tab (sin002), the name link (vch012) and the flags
                                                                ' are replaced.
                                                                rclst(1).Fields("vch000").Value = rclst(2).Fields("vch000").Value
                                                                rclst(1).Fields("sin001").Value = rclst(2).Fields("sin001").Value
                                                                rclst(1).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                                rclst(1).Fields("sin003").Value = rclst(2).Fields("sin003").Value
                                                                rclst(1).Fields("sin004").Value = True
                                                                rclst(1).Fields("sin010").Value = False
                                                                rclst(1).Fields("sin011").Value = rclst(2).Fields("sin011").Value
                                                                rclst(1).Fields("tin010").Value = rclst(2).Fields("tin010").Value
                                                                rclst(1).Fields("int010").Value = rclst(2).Fields("int010").Value
                                                                rclst(1).Fields("int011").Value = rclst(2).Fields("int011").Value
                                                                rclst(1).Fields("int012").Value = 0
                                                                rclst(1).Fields("vch010").Value = rclst(2).Fields("vch010").Value
                                                                rclst(1).Fields("vch011").Value = rclst(2).Fields("vch011").Value
                                                                ' Members take the header's new name, so a
                                                                ' renumbered header keeps its group together.
                                                                rclst(1).Fields("vch012").Value = strTempCode
                                                                rclst(1).Fields("tex010").Value = rclst(2).Fields("tex010").Value
                                                                rclst(1).Fields("tex011").Value = rclst(2).Fields("tex011").Value
                                                                rclst(1).Fields("dat010").Value = rclst(2).Fields("dat010").Value
                                                                rclst(1).Fields("dat020").Value = DBNull.Value
                                                                ' Members keep their source sin020, so their order
                                                                ' within the group carries over.
                                                                rclst(1).Fields("sin020").Value = rclst(2).Fields("sin020").Value
                                                                rclst(1).Fields("sin021").Value = rclst(2).Fields("sin021").Value
                                                                rclst(1).Fields("sin022").Value = rclst(2).Fields("sin022").Value
                                                                rclst(1).Fields("vch021").Value = rclst(2).Fields("vch021").Value
                                                                If Rs.Update(rclst(1)) = True Then
                                                                    ' As for frame children, E000MeiSub runs only when
                                                                    ' the member's Update succeeded.
                                                                    Call E000MeiSub(frm, intTool, lngPID, lngUID, intNID, lngNID)
                                                                Else
                                                                    Log(27, Rs.Exception, EventLogEntryType.Warning)
                                                                    Rs.CancelUpdate(rclst(1))
                                                                End If
                                                            Else
                                                                Log(28, Rs.Exception, EventLogEntryType.Warning)
                                                            End If
                                                            rclst(2).MoveNext()
                                                        Loop
                                                    End If
                                                Catch oExcept As Exception
                                                    Log(31, oExcept.Message, EventLogEntryType.Error)
                                                Finally
                                                    Rs.Close(rclst(2))
                                                End Try
                                            Else
                                                Log(32, Rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        Catch oExcept As Exception
                                            Log(29, oExcept.Message, EventLogEntryType.Error)
                                        Finally
                                            Rs.Close(rclst(1))
                                        End Try
                                    Else
                                        Log(30, Rs.Exception, EventLogEntryType.Warning)
                                        Beep()
                                        MessageBox.Show("明細データが異常です。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    End If
                                    ' The loop moves to the next header whatever happened to this
                                    ' one's insert or members.
                                    rclst(0).MoveNext()
                                Loop
                                ' Set only when at least one header row exists. The third path
                                ' therefore runs only when the work area holds neither a frame
                                ' nor a group header.
                                intPaste = 1
                            End If
                        Catch oExcept As Exception
                            Log(31, oExcept.Message, EventLogEntryType.Error)
                        Finally
                            Rs.Close(rclst(0))
                        End Try
                    Else
                        Log(32, Rs.Exception, EventLogEntryType.Warning)
                    End If
                End If
                If intPaste = 0 Then
                    ' Third paste path: ordinary rows, read in int000, int001 order so the new
                    ' int001 values follow the source order.
                    strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & (intTool + My.Settings.Work_ID) & " AND sin002 <> -1 ORDER BY int000, int001"
                    ' The source rows are read-only. The SQL excludes only frames (sin002 = -1),
                    ' and headers are left to the path above.
                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL) = True Then
                        Try
                            If Rs.MoveFirst(rclst(0)) = True Then
                                Do While rclst(0).EOF = False
                                    ' Each source row's int000 and int001 are kept for the
                                    ' E000MeiSub call after its insert.
                                    lngPID = rclst(0).Fields("int000").Value
                                    intNID = rclst(0).Fields("int001").Value
                                    strTempCode = rclst(0).Fields("vch010").Value
                                    strSQL = SQL_SELECT_FROM("t_0010") _
                                    & " WHERE tin000 = " & (intTool + 10) _
                                    & " AND int000 = " & lngUID _
                                    & " AND sin002 = " & frm.TabControl1.TabPages(intTabNO).Tag _
                                    & " AND vch010 = '" & Replace(strTempCode, "'", "''") & "'"
                                    ' A clash here is any working row of this tab with the
                                    ' same vch010, header or not.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                        Try
                                            If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                ' K starts at 1 for every clashing row, so each
                                                ' clash searches its own suffixes from 1.
                                                K = 1
                                                Do While K > 0
                                                    strSQL = "SELECT vch010 FROM t_0010" _
                                                    & " WHERE tin000 = " & (intTool + 10) _
                                                    & " AND int000 = " & lngUID _
                                                    & " AND sin002= " & frm.TabControl1.TabPages(intTabNO).Tag _
                                                    & " AND vch010 = '" & Replace(strTempCode, "'", "''") & K & "'"
                                                    ' Same numbered-name search as in the copy modes:
                                                    ' "Item", "Item1" taken gives "Item2".
                                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(2), strSQL) = True Then
                                                        Try
                                                            If Not rclst(2).BOF And Not rclst(2).EOF Then
                                                                K = K + 1
                                                            Else
                                                                strTempCode = strTempCode & K
                                                                K = -1
                                                            End If
                                                        Catch oExcept As Exception
                                                            ' Codes 23 to 30 here mean different failures from
                                                            ' the same codes in the frame and header paths of
                                                            ' this mode.
                                                            Log(23, oExcept.Message, EventLogEntryType.Error)
                                                        Finally
                                                            Rs.Close(rclst(2))
                                                        End Try
                                                    Else
                                                        Log(24, Rs.Exception, EventLogEntryType.Warning)
                                                        Exit Do
                                                    End If
                                                Loop
                                                ' Inserts only when a free numbered name was found.
                                                ' A lookup that cannot be opened skips this row.
                                                If K = -1 Then '２０１７・０４・１９追加
                                                    If Rs.AddNew(rclst(1)) = True Then
                                                        rclst(1).Fields("tin000").Value = (intTool + 10)
                                                        rclst(1).Fields("int000").Value = lngUID
                                                        lngNID = lngNID + 1
                                                        rclst(1).Fields("int001").Value = lngNID
                                                        rclst(1).Fields("sin000").Value = rclst(0).Fields("sin000").Value
                                                        rclst(1).Fields("vch000").Value = rclst(0).Fields("vch000").Value
                                                        rclst(1).Fields("sin001").Value = rclst(0).Fields("sin001").Value
                                                        rclst(1).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                        ' sin003 is forced False here, while the frame and
                                                        ' header paths copy it from the source.
                                                        rclst(1).Fields("sin003").Value = False
                                                        rclst(1).Fields("sin004").Value = True
                                                        rclst(1).Fields("sin010").Value = False
                                                        ' Same caption parsing: the number after "(変更" up to
                                                        ' ")", or 0.
                                                        Dim sin011 As Short = 0
                                                        Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                                        If pageTagText.IndexOf("(変更") > -1 Then
                                                            pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                            If pageTagText.IndexOf(")") > -1 Then
                                                                pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                                If IsNumeric(pageTagText) Then
                                                                    sin011 = CInt(pageTagText)
                                                                End If
                                                            End If
                                                        End If
                                                        rclst(1).Fields("sin011").Value = sin011
                                                        ' The store link is copied from the source row
                                                        ' rather than taken from a store row, so the pasted
                                                        ' row points at the same store row as its source.
                                                        rclst(1).Fields("tin010").Value = rclst(0).Fields("tin010").Value
                                                        rclst(1).Fields("int010").Value = rclst(0).Fields("int010").Value
                                                        rclst(1).Fields("int011").Value = rclst(0).Fields("int011").Value
                                                        rclst(1).Fields("int012").Value = 0
                                                        rclst(1).Fields("vch010").Value = strTempCode
                                                        rclst(1).Fields("vch011").Value = rclst(0).Fields("vch011").Value
                                                        '============>003000
                                                        If bolTMP = True Then
                                                            ' vch012 follows the same bolTMP rule as the inserts
                                                            ' of modes 0 and 101.
                                                            rclst(1).Fields("vch012").Value = rclst(0).Fields("vch012").Value
                                                        Else
                                                            rclst(1).Fields("vch012").Value = strSIN07
                                                        End If
                                                        '<======
                                                        rclst(1).Fields("tex010").Value = rclst(0).Fields("tex010").Value
                                                        rclst(1).Fields("tex011").Value = rclst(0).Fields("tex011").Value
                                                        rclst(1).Fields("dat010").Value = rclst(0).Fields("dat010").Value
                                                        rclst(1).Fields("dat020").Value = DBNull.Value
                                                        ' With bolTMP True the source sin020 is kept.
                                                        ' Otherwise rows are numbered on from intSINC.
                                                        If bolTMP = True Then
                                                            ' bolTMP True keeps the source sin020.
                                                            rclst(1).Fields("sin020").Value = rclst(0).Fields("sin020").Value
                                                        Else
                                                            intSINC = intSINC + 1
                                                            ' bolTMP False numbers each pasted row on from
                                                            ' intSINC, for example 6, 7, 8 after E000Group left
                                                            ' 5.
                                                            rclst(1).Fields("sin020").Value = intSINC
                                                        End If
                                                        rclst(1).Fields("sin021").Value = rclst(0).Fields("sin021").Value
                                                        rclst(1).Fields("sin022").Value = rclst(0).Fields("sin022").Value
                                                        rclst(1).Fields("vch021").Value = rclst(0).Fields("vch021").Value
                                                        If Rs.Update(rclst(1)) = True Then
                                                            ' E000MeiSub is called with the source keys and the
                                                            ' new int001, and only after a successful Update.
                                                            Call E000MeiSub(frm, intTool, lngPID, lngUID, intNID, lngNID)
                                                        Else
                                                            Log(25, Rs.Exception, EventLogEntryType.Warning)
                                                            Rs.CancelUpdate(rclst(1))
                                                        End If
                                                    Else
                                                        Log(26, Rs.Exception, EventLogEntryType.Warning)
                                                    End If
                                                End If
                                            Else
                                                ' With no clash the row is inserted under its own
                                                ' name, with the same field rules as the numbered
                                                ' insert above.
                                                If Rs.AddNew(rclst(1)) = True Then
                                                    rclst(1).Fields("tin000").Value = (intTool + 10)
                                                    rclst(1).Fields("int000").Value = lngUID
                                                    lngNID = lngNID + 1
                                                    rclst(1).Fields("int001").Value = lngNID
                                                    rclst(1).Fields("sin000").Value = rclst(0).Fields("sin000").Value
                                                    rclst(1).Fields("vch000").Value = rclst(0).Fields("vch000").Value
                                                    rclst(1).Fields("sin001").Value = rclst(0).Fields("sin001").Value
                                                    rclst(1).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                    rclst(1).Fields("sin003").Value = False
                                                    rclst(1).Fields("sin004").Value = True
                                                    rclst(1).Fields("sin010").Value = False
                                                    Dim sin011 As Short = 0
                                                    Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                                    If pageTagText.IndexOf("(変更") > -1 Then
                                                        pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                        If pageTagText.IndexOf(")") > -1 Then
                                                            pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                            If IsNumeric(pageTagText) Then
                                                                sin011 = CInt(pageTagText)
                                                            End If
                                                        End If
                                                    End If
                                                    rclst(1).Fields("sin011").Value = sin011
                                                    rclst(1).Fields("tin010").Value = rclst(0).Fields("tin010").Value
                                                    rclst(1).Fields("int010").Value = rclst(0).Fields("int010").Value
                                                    rclst(1).Fields("int011").Value = rclst(0).Fields("int011").Value
                                                    rclst(1).Fields("int012").Value = 0
                                                    ' With no clash the source name is kept unchanged.
                                                    rclst(1).Fields("vch010").Value = rclst(0).Fields("vch010").Value
                                                    rclst(1).Fields("vch011").Value = rclst(0).Fields("vch011").Value
                                                    '============>003000
                                                    If bolTMP = True Then
                                                        rclst(1).Fields("vch012").Value = rclst(0).Fields("vch012").Value
                                                    Else
                                                        rclst(1).Fields("vch012").Value = strSIN07
                                                    End If
                                                    '<======
                                                    rclst(1).Fields("tex010").Value = rclst(0).Fields("tex010").Value
                                                    rclst(1).Fields("tex011").Value = rclst(0).Fields("tex011").Value
                                                    rclst(1).Fields("dat010").Value = rclst(0).Fields("dat010").Value
                                                    rclst(1).Fields("dat020").Value = DBNull.Value
                                                    If bolTMP = True Then
                                                        rclst(1).Fields("sin020").Value = rclst(0).Fields("sin020").Value
                                                    Else
                                                        intSINC = intSINC + 1
                                                        rclst(1).Fields("sin020").Value = intSINC
                                                    End If
                                                    rclst(1).Fields("sin021").Value = rclst(0).Fields("sin021").Value
                                                    rclst(1).Fields("sin022").Value = rclst(0).Fields("sin022").Value
                                                    rclst(1).Fields("vch021").Value = rclst(0).Fields("vch021").Value
                                                    If Rs.Update(rclst(1)) = True Then
                                                        Call E000MeiSub(frm, intTool, lngPID, lngUID, intNID, lngNID)
                                                    Else
                                                        Log(27, Rs.Exception, EventLogEntryType.Warning)
                                                        Rs.CancelUpdate(rclst(1))
                                                    End If
                                                Else
                                                    Log(28, Rs.Exception, EventLogEntryType.Warning)
                                                End If
                                            End If
                                        Catch oExcept As Exception
                                            Log(29, oExcept.Message, EventLogEntryType.Error)
                                        Finally
                                            Rs.Close(rclst(1))
                                        End Try
                                    Else
                                        Log(30, Rs.Exception, EventLogEntryType.Warning)
                                        Beep()
                                        MessageBox.Show("明細データが異常です。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        ' Same as the other open failure: the setting gets the
                                        ' Cancel value 2.
                                        My.Settings.Q000F_Action = 2
                                    End If
                                    ' The loop moves on whatever happened to this row, including
                                    ' an open failure of the clash lookup.
                                    rclst(0).MoveNext()
                                Loop
                            End If
                        Catch oExcept As Exception
                            Log(31, oExcept.Message, EventLogEntryType.Error)
                        Finally
                            Rs.Close(rclst(0))
                        End Try
                    Else
                        Log(32, Rs.Exception, EventLogEntryType.Warning)
                    End If
                End If
                PBar(4)
                PBar(1)
            ' Mode 3 refreshes the selected working rows from their store rows in place. Their
            ' int001 and the rows keyed to it are kept.
            Case 3      'テンプレート 読込
                PBar(-1, 2, "テンプレート 読込中")
                PBar(4)
                sps = CType(frm.TabControl1.TabPages(intTabNO).Controls("SplitContainer" & intTabNO.ToString), SplitContainer)
                ' Only items selected in the tab's ListView are loaded.
                lsv = CType(sps.Panel2.Controls("ListView" & intTabNO.ToString), ListView)
                For Each lst As ListViewItem In lsv.Items
                    If lst.Selected = True Then
                        ' The int001 text from the item name goes straight into the SQL. The
                        ' item's Name must therefore be one leading character followed by the
                        ' number.
                        strSQL = SQL_SELECT_FROM("t_0010") _
                               & " WHERE tin000 = " & (intTool + 10) _
                               & " AND int000 = " & lngUID _
                               & " AND int001 = " & Mid(lst.Name, 2)
                        ' The item name minus its first character is the int001 queried here.
                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL, 2, 3) = True Then
                            Try
                                If Not rclst(0).BOF And Not rclst(0).EOF Then
                                    ' tin010 and int010 of a working row are its link to the
                                    ' store row (t_1010 tin000, int000). Loading refreshes the
                                    ' working row's content from that store row.
                                    strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & CStr(rclst(0).Fields("tin010").Value) _
                                    & " AND int000 = " & CStr(rclst(0).Fields("int010").Value)
                                    ' The store row is only read, so it is opened without the 2, 3
                                    ' arguments.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL) = True Then
                                        Try
                                            ' When the linked store row no longer exists, the
                                            ' working row is left unchanged and E000PatSub is not
                                            ' called.
                                            If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                rclst(0).Fields("sin000").Value = rclst(1).Fields("sin000").Value
                                                rclst(0).Fields("vch000").Value = rclst(1).Fields("vch000").Value
                                                rclst(0).Fields("sin001").Value = rclst(1).Fields("sin001").Value
                                                ' As on every copy into the working set, sin002 is
                                                ' set from the current tab's Tag, and
                                                ' sin003/sin004/sin010 are reset.
                                                rclst(0).Fields("sin002").Value = frm.TabControl1.TabPages(intTabNO).Tag
                                                rclst(0).Fields("sin003").Value = False
                                                rclst(0).Fields("sin004").Value = True
                                                rclst(0).Fields("sin010").Value = False
                                                Dim sin011 As Short = 0
                                                Dim pageTagText As String = frm.TabControl1.TabPages(intTabNO).Text
                                                If pageTagText.IndexOf("(変更") > -1 Then
                                                    pageTagText = pageTagText.Substring(pageTagText.IndexOf("(変更") + 3)
                                                    If pageTagText.IndexOf(")") > -1 Then
                                                        ' Same caption parsing as in the copy modes: "(変更5)"
                                                        ' gives 5, and anything else 0.
                                                        pageTagText = pageTagText.Substring(0, pageTagText.IndexOf(")"))
                                                        If IsNumeric(pageTagText) Then
                                                            sin011 = CInt(pageTagText)
                                                        End If
                                                    End If
                                                End If
                                                rclst(0).Fields("sin011").Value = sin011
                                                rclst(0).Fields("tin010").Value = rclst(1).Fields("tin000").Value
                                                rclst(0).Fields("int010").Value = rclst(1).Fields("int000").Value
                                                rclst(0).Fields("int011").Value = rclst(1).Fields("int010").Value
                                                rclst(0).Fields("int012").Value = 0
                                                ' The name is replaced by the store's name with no
                                                ' clash check against other rows of the tab.
                                                rclst(0).Fields("vch010").Value = rclst(1).Fields("vch010").Value
                                                rclst(0).Fields("vch011").Value = rclst(1).Fields("vch011").Value
                                                '============>003000
                                                If bolTMP = True Then
                                                    rclst(0).Fields("vch012").Value = rclst(1).Fields("vch012").Value
                                                End If
                                                '<===
                                                rclst(0).Fields("tex010").Value = rclst(1).Fields("tex010").Value
                                                rclst(0).Fields("tex011").Value = rclst(1).Fields("tex011").Value
                                                rclst(0).Fields("dat010").Value = rclst(1).Fields("dat010").Value
                                                If Rs.Update(rclst(0)) = True Then
                                                Else
                                                    Log(33, Rs.Exception, EventLogEntryType.Warning)
                                                    Rs.CancelUpdate(rclst(0))
                                                End If
                                                ' Runs after the Update so E000PatSub sees the
                                                ' stored link. A failed Update is only logged, and
                                                ' this call still runs.
                                                Call E000PatSub(intTool, 10, lngUID, CInt(Mid(lst.Name, 2)), rclst(0).Fields("tin010").Value, rclst(0).Fields("int010").Value)
                                                ' E000GetDat runs once per reloaded item, after that
                                                ' item's E000PatSub.
                                                Call E000GetDat(frm, 0, 10)
                                            End If
                                        Catch oExcept As Exception
                                            Log(34, oExcept.Message, EventLogEntryType.Error)
                                        Finally
                                            Rs.Close(rclst(1))
                                        End Try
                                    Else
                                        Log(35, Rs.Exception, EventLogEntryType.Warning)
                                    End If
                                End If
                            Catch oExcept As Exception
                                Log(36, oExcept.Message, EventLogEntryType.Error)
                            Finally
                                Rs.Close(rclst(0))
                            End Try
                        Else
                            Log(37, Rs.Exception, EventLogEntryType.Warning)
                        End If
                    End If
                Next
                PBar(4)
                PBar(1)
            ' Mode 4 writes each selected working row back to its linked store row. Its detail
            ' rows are passed through E000GetSub and E000MeiUpd, and the intTool + 20 scratch rows
            ' are deleted afterwards.
            Case 4      'テンプレート 更新
                PBar(-1, 2, "テンプレート 更新中")
                PBar(4)
                sps = CType(frm.TabControl1.TabPages(intTabNO).Controls("SplitContainer" & intTabNO.ToString), SplitContainer)
                ' Only items selected in the tab's ListView are written back.
                lsv = CType(sps.Panel2.Controls("ListView" & intTabNO.ToString), ListView)
                For Each lst As ListViewItem In lsv.Items
                    If lst.Selected = True Then
                        ' Set per item before any reads, because the scratch-row delete at the
                        ' end of this item uses frm.lngMID even when the row could not be
                        ' opened.
                        frm.lngMID = CInt(Mid(lst.Name, 2))
                        strSQL = SQL_SELECT_FROM("t_0010") _
                               & " WHERE tin000 = " & (intTool + 10) _
                               & " AND int000 = " & lngUID _
                               & " AND int001 = " & Mid(lst.Name, 2)
                        ' Opened with the 2, 3 arguments, like every recordset this routine writes
                        ' to, although this mode only reads from it.
                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL, 2, 3) = True Then
                            Try
                                ' A missing working row skips the item, but the scratch
                                ' clean-up below still runs for it.
                                If Not rclst(0).BOF And Not rclst(0).EOF Then
                                    ' These three values are captured before any other recordset
                                    ' is opened, because later steps reuse slot 1 and pass the
                                    ' values on.
                                    intMNID = rclst(0).Fields("int001").Value
                                    bytDAC010 = rclst(0).Fields("tin010").Value
                                    lngSOC = rclst(0).Fields("int010").Value
                                    ' Only whether t_0011 has rows for this item matters. No
                                    ' columns are read from them.
                                    strSQL = SQL_SELECT_FROM("t_0011") _
                                      & " WHERE tin000 = " & (intTool + 10) _
                                      & " AND int000 = " & lngUID _
                                      & " AND int001 = " & intMNID
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL) = True Then
                                        Try
                                            If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                ' Passes 10 when this working item has t_0011 rows
                                                ' and 0 when it has none. In both cases the third
                                                ' argument is 20, the area whose rows for this item
                                                ' are deleted at the end of the loop.
                                                If E000GetSub(frm, 10, 20, intTabNO, bytDAC010, lngSOC) = True Then
                                                End If
                                            Else
                                                ' No t_0011 rows for this item, so 0 is passed
                                                ' instead of 10.
                                                If E000GetSub(frm, 0, 20, intTabNO, bytDAC010, lngSOC) = True Then
                                                End If
                                            End If
                                        Catch oExcept As Exception
                                            Log(38, oExcept.Message, EventLogEntryType.Error)
                                        Finally
                                            Rs.Close(rclst(1))
                                        End Try
                                    Else
                                        Log(39, Rs.Exception, EventLogEntryType.Warning)
                                    End If
                                    ' Store rows with tin000 = 0 are not written back while
                                    ' N100F.intMode is 2; mode 5 saves there only when intMode
                                    ' is 1. Such items stay selected unless the user cancels,
                                    ' and nothing is written to t_1010 for them. Once str010
                                    ' is "user", the prompt is skipped for the rest of the
                                    ' loop. str010 is ByRef, so the caller also sees "user".
                                    If N100F.intMode = 2 And bytDAC010 = 0 Then  '新規追加なら更新不可()
                                        ' Nothing and "" both differ from "user", so either one
                                        ' leads to the prompt.
                                        If str010 = "user" Then   'それ以外は更新可能なのか
                                        Else
                                            Beep()
                                            ' The reply is stored in the same setting used for the
                                            ' duplicate-name answers. An OK or Cancel here
                                            ' therefore changes how the next clash in modes 0 and
                                            ' 101 is handled.
                                            My.Settings.Q000F_Action = MessageBox.Show("標準テンプレートは更新できません。ユーザーテンプレートとして保存します。" _
                                                    & vbCr & "保存するフォルダを指定してください。",
                                                    "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                                            Select Case My.Settings.Q000F_Action
                                                ' MsgBoxResult.Ok and Cancel have the same values, 1
                                                ' and 2, as the DialogResult stored in the setting.
                                                Case MsgBoxResult.Ok
                                                    ' The string "user" makes later refused items in
                                                    ' this loop pass silently.
                                                    str010 = "user"
                                                Case MsgBoxResult.Cancel
                                                    ' Cancel deselects the item, so it does not stay
                                                    ' selected with the refused items.
                                                    lst.Selected = False
                                            End Select
                                        End If
                                    Else
                                        ' The write-back target is the store row named by the
                                        ' working row's link.
                                        strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & bytDAC010 _
                                        & " AND int000 = " & lngSOC
                                        ' The store row is found through the working row's
                                        ' link, tin010 and int010.
                                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                            Try
                                                ' If the store row is missing, nothing is written
                                                ' back. The item is still deselected and its scratch
                                                ' rows deleted.
                                                If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                    ' The copy runs from the working row to the store
                                                    ' row, the reverse of modes 0 and 3. Only content
                                                    ' columns go back; the store row's keys, int001 and
                                                    ' int010 stay as they are.
                                                    rclst(1).Fields("sin000").Value = rclst(0).Fields("sin000").Value
                                                    rclst(1).Fields("vch000").Value = rclst(0).Fields("vch000").Value
                                                    rclst(1).Fields("sin001").Value = rclst(0).Fields("sin001").Value
                                                    rclst(1).Fields("vch010").Value = rclst(0).Fields("vch010").Value
                                                    rclst(1).Fields("vch011").Value = rclst(0).Fields("vch011").Value
                                                    '============>003000
                                                    If bolTMP = True Then
                                                        rclst(1).Fields("vch012").Value = rclst(0).Fields("vch012").Value
                                                    End If
                                                    '<===
                                                    rclst(1).Fields("tex010").Value = rclst(0).Fields("tex010").Value
                                                    rclst(1).Fields("tex011").Value = rclst(0).Fields("tex011").Value
                                                    rclst(1).Fields("dat010").Value = rclst(0).Fields("dat010").Value
                                                    If Rs.Update(rclst(1)) = True Then
                                                    Else
                                                        Log(41, Rs.Exception, EventLogEntryType.Warning)
                                                        Rs.CancelUpdate(rclst(1))
                                                    End If
                                                    ' Given 20, the same area E000GetSub was given
                                                    ' above.
                                                    Call E000MeiUpd(frm, 20, intTool, lngUID, intMNID, bytDAC010, lngSOC)
                                                End If
                                            Catch oExcept As Exception
                                                Log(42, oExcept.Message, EventLogEntryType.Error)
                                            Finally
                                                Rs.Close(rclst(1))
                                            End Try
                                        Else
                                            Log(43, Rs.Exception, EventLogEntryType.Warning)
                                        End If
                                        ' Updated items are deselected, so only items refused
                                        ' above remain selected when the loop ends.
                                        lst.Selected = False
                                    End If
                                End If
                            Catch oExcept As Exception
                                Log(44, oExcept.Message, EventLogEntryType.Error)
                            Finally
                                Rs.Close(rclst(0))
                            End Try
                        Else
                            Log(45, Rs.Exception, EventLogEntryType.Warning)
                        End If
                        ' VB6.Format(intTbl, "0000") turns 10 to 13 into t_0010 through
                        ' t_0013. The loop deletes this item's intTool + 20 rows in all four
                        ' tables after the write-back, whether or not the write-back worked.
                        For intTbl As Integer = 10 To 13
                            ' With intTool = 3 and frm.lngMID = 15, the first statement is DELETE
                            ' FROM t_0010 WHERE tin000 = 23 AND int000 = frm.lngUID AND int001 =
                            ' 15.
                            strSQL = "DELETE FROM t_" & VB6.Format(intTbl, "0000") _
                            & " WHERE tin000 = " & (intTool + 20) _
                            & " AND int000 = " & frm.lngUID _
                            & " AND int001 = " & frm.lngMID
                            ' 1 is adCmdText, so CommandText runs as plain SQL.
                            cmd.CommandType = 1
                            cmd.CommandText = strSQL
                            ' Failures are only logged, and the loop goes on to the next
                            ' table.
                            If cmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                            Else
                                ' Code 55 identifies mode 4's clean-up, and mode 5 uses 56 for the
                                ' same step.
                                Log(55, cmd.Exception, EventLogEntryType.Warning)
                            End If
                        Next
                    End If
                Next
                PBar(4)
                PBar(1)
            ' Mode 5 adds a new store row for each selected working row and re-points the working
            ' row at it. It then deletes the item's scratch rows, as mode 4 does.
            Case 5      'テンプレート 保存
                PBar(-1, 9, "テンプレート 保存中")
                PBar(4)
                ' The dialog instance is local to this mode and is released after the loop.
                Dim myT000 As New T000F
                ' If the T000F dialog is cancelled, lngNID comes back as -1. Otherwise J, the
                ' first entry of lngRec, becomes int001 of every new store row.
                Call T000Sho(myT000, 1, 1, intTool, -1)
                ' intCancel 0 means the dialog was confirmed. Only then is J read and any item
                ' saved.
                If myT000.intCancel = 0 Then
                    ' J is read once, so every item saved in this call gets the same int001.
                    J = myT000.lngRec(0)
                    sps = CType(frm.TabControl1.TabPages(intTabNO).Controls("SplitContainer" & intTabNO.ToString), SplitContainer)
                    ' Only items selected in the tab's ListView are saved.
                    lsv = CType(sps.Panel2.Controls("ListView" & intTabNO.ToString), ListView)
                    For Each lst As ListViewItem In lsv.Items
                        If lst.Selected = True Then
                            ' Set before the row is read, so the clean-up at the end of the item
                            ' uses this item's number.
                            frm.lngMID = CInt(Mid(lst.Name, 2))
                            strSQL = SQL_SELECT_FROM("t_0010") _
                                   & " WHERE tin000 = " & (intTool + 10) _
                                   & " AND int000 = " & lngUID _
                                   & " AND int001 = " & Mid(lst.Name, 2)
                            If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL, 2, 3) = True Then
                                Try
                                    ' A missing working row skips the item, but the scratch
                                    ' clean-up below still runs for it.
                                    If Not rclst(0).BOF And Not rclst(0).EOF Then
                                        intMNID = rclst(0).Fields("int001").Value
                                        bytDAC010 = rclst(0).Fields("tin010").Value
                                        lngSOC = rclst(0).Fields("int010").Value
                                        strSQL = SQL_SELECT_FROM("t_0011") _
                                          & " WHERE tin000 = " & (intTool + 10) _
                                          & " AND int000 = " & lngUID _
                                          & " AND int001 = " & intMNID
                                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL) = True Then
                                            Try
                                                If Not rclst(1).BOF And Not rclst(1).EOF Then
                                                    If E000GetSub(frm, 10, 20, intTabNO, bytDAC010, lngSOC) = True Then
                                                    End If
                                                Else
                                                    ' Same choice as in mode 4: 10 with t_0011 rows, 0
                                                    ' without.
                                                    If E000GetSub(frm, 0, 20, intTabNO, bytDAC010, lngSOC) = True Then
                                                    End If
                                                End If
                                            Catch oExcept As Exception
                                                Log(46, oExcept.Message, EventLogEntryType.Error)
                                            Finally
                                                Rs.Close(rclst(1))
                                            End Try
                                        Else
                                            Log(47, Rs.Exception, EventLogEntryType.Warning)
                                        End If
                                        Select Case N100F.intMode
                                            Case 1
                                                I = 0
                                            Case 2
                                                I = 1
                                            Case Else
                                                Call ErM("予期しないセレクト条件　vlab2=のため Case Else が実行されました。  挿入番号[ 1][n100f][]", 0)
                                        End Select
                                        ' lngK is reset for each item, so each save looks up the
                                        ' current highest int000 afresh.
                                        lngK = 0
                                        ' The new int000 is the highest one in this group plus
                                        ' one, found with MoveLast over rows ordered by
                                        ' int000: 41 gives 42, and an empty group gives 1.
                                        ' lngNID returns the last number assigned.
                                        strSQL = SQL_SELECT_FROM("t_1010") _
                                               & " WHERE tin000 = " & I _
                                               & " ORDER BY int000"
                                        ' Ordered by int000 so that MoveLast gives the highest
                                        ' key in the group.
                                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                            Try
                                                If Rs.MoveLast(rclst(1)) = True Then
                                                    lngK = rclst(1).Fields("int000").Value
                                                End If
                                                ' The new row is added through the same ordered
                                                ' recordset that MoveLast read.
                                                If Rs.AddNew(rclst(1)) = True Then
                                                    lngK = lngK + 1
                                                    lngNID = lngK
                                                    rclst(1).Fields("tin000").Value = I   '010 DB
                                                    rclst(1).Fields("int000").Value = lngK
                                                    rclst(1).Fields("int001").Value = J
                                                    ' The store's int010 takes the working row's int011,
                                                    ' the reverse of the int011 = int010 copy made when
                                                    ' a template is brought in.
                                                    rclst(1).Fields("int010").Value = rclst(0).Fields("int011").Value
                                                    rclst(1).Fields("sin000").Value = rclst(0).Fields("sin000").Value
                                                    rclst(1).Fields("vch000").Value = rclst(0).Fields("vch000").Value
                                                    rclst(1).Fields("sin001").Value = rclst(0).Fields("sin001").Value
                                                    rclst(1).Fields("vch010").Value = rclst(0).Fields("vch010").Value
                                                    rclst(1).Fields("vch011").Value = rclst(0).Fields("vch011").Value
                                                    ' Here vch012 is copied whatever bolTMP holds,
                                                    ' unlike the write-back in mode 4.
                                                    rclst(1).Fields("vch012").Value = rclst(0).Fields("vch012").Value
                                                    rclst(1).Fields("tex010").Value = rclst(0).Fields("tex010").Value
                                                    rclst(1).Fields("tex011").Value = rclst(0).Fields("tex011").Value
                                                    rclst(1).Fields("dat010").Value = rclst(0).Fields("dat010").Value
                                                    If Rs.Update(rclst(1)) = False Then
                                                        Log(49, Rs.Exception, EventLogEntryType.Warning)
                                                        Rs.CancelUpdate(rclst(1))
                                                    End If
                                                    ' Called with the new store keys (I, lngK), so the
                                                    ' detail rows go to the row just added.
                                                    Call E000MeiUpd(frm, 20, intTool, lngUID, intMNID, I, lngK)
                                                Else
                                                    Log(50, Rs.Exception, EventLogEntryType.Warning)
                                                End If
                                            Catch oExcept As Exception
                                                Log(51, oExcept.Message, EventLogEntryType.Error)
                                            Finally
                                                Rs.Close(rclst(1))
                                            End Try
                                        Else
                                            Log(52, Rs.Exception, EventLogEntryType.Warning)
                                        End If
                                        ' Points the working row at the new store row, so
                                        ' later loads (mode 3) and updates (mode 4) use it.
                                        rclst(0).Fields("tin010").Value = I
                                        rclst(0).Fields("int010").Value = lngK
                                        If Rs.Update(rclst(0)) = False Then
                                            ' Code 5 is also used by the AddNew failure in modes 0
                                            ' and 101.
                                            Log(5, Rs.Exception, EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rclst(0))
                                        End If
                                    End If
                                Catch oExcept As Exception
                                    Log(53, oExcept.Message, EventLogEntryType.Error)
                                Finally
                                    Rs.Close(rclst(0))
                                End Try
                            Else
                                Log(54, Rs.Exception, EventLogEntryType.Warning)
                            End If
                            ' Same clean-up as in mode 4: t_0010 to t_0013 rows with tin000 =
                            ' intTool + 20 for frm.lngMID.
                            For intTbl As Integer = 10 To 13
                                strSQL = "DELETE FROM t_" & VB6.Format(intTbl, "0000") _
                                & " WHERE tin000 = " & (intTool + 20) _
                                & " AND int000 = " & frm.lngUID _
                                & " AND int001 = " & frm.lngMID
                                cmd.CommandType = 1
                                cmd.CommandText = strSQL
                                ' Failures are only logged, and the loop goes on to the next
                                ' table.
                                If cmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                                Else
                                    Log(56, cmd.Exception, EventLogEntryType.Warning)
                                End If
                            Next
                        End If
                    Next
                Else
                    ' lngNID = -1 tells the caller that the dialog was cancelled and nothing
                    ' was saved.
                    lngNID = -1
                End If
                ' The dialog instance is released only after every selected item has been handled.
                myT000 = Nothing
                PBar(4)
                PBar(1)
            ' Mode 6 writes one working frame row, chosen by bytKub and lngPID, back to its linked
            ' store row. It passes the shifted area to E000MeiUpd and deletes no scratch rows.
            Case 6      'フレームテンプレート 更新
                PBar(-1, 2, "テンプレート 更新中")
                PBar(4)
                ' Frame modes read the working area shifted by bytKub (tin000 = intTool + 10 +
                ' bytKub) and take lngPID as the row's int001. In modes 0 and 101, bytKub and
                ' lngPID are instead the store's tin000 and int000.
                strSQL = SQL_SELECT_FROM("t_0010") _
                       & " WHERE tin000 = " & (intTool + 10 + bytKub) _
                       & " AND int000 = " & lngUID _
                       & " AND int001 = " & lngPID.ToString
                ' rclst(0) is only read in this mode, so it is opened without the 2, 3
                ' arguments.
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL) = True Then
                    Try
                        ' A missing working row ends the mode quietly, apart from closing the
                        ' progress display.
                        If Not rclst(0).BOF And Not rclst(0).EOF Then
                            intMNID = rclst(0).Fields("int001").Value
                            bytDAC010 = rclst(0).Fields("tin010").Value
                            lngSOC = rclst(0).Fields("int010").Value
                            ' The store row is found through the frame row's link, as in mode 4.
                            strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & bytDAC010 _
                            & " AND int000 = " & lngSOC
                            ' The store row is opened with the 2, 3 arguments because it is
                            ' updated in place.
                            If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                Try
                                    If Not rclst(1).BOF And Not rclst(1).EOF Then
                                        rclst(1).Fields("sin000").Value = rclst(0).Fields("sin000").Value
                                        rclst(1).Fields("vch000").Value = rclst(0).Fields("vch000").Value
                                        rclst(1).Fields("sin001").Value = rclst(0).Fields("sin001").Value
                                        rclst(1).Fields("vch010").Value = rclst(0).Fields("vch010").Value
                                        rclst(1).Fields("vch011").Value = rclst(0).Fields("vch011").Value
                                        ' vch012 is copied whatever bolTMP holds, as in mode 5.
                                        rclst(1).Fields("vch012").Value = rclst(0).Fields("vch012").Value
                                        rclst(1).Fields("tex010").Value = rclst(0).Fields("tex010").Value
                                        rclst(1).Fields("tex011").Value = rclst(0).Fields("tex011").Value
                                        rclst(1).Fields("dat010").Value = rclst(0).Fields("dat010").Value
                                        ' A failed Update is logged and cancelled. E000MeiUpd is
                                        ' still called afterwards.
                                        If Rs.Update(rclst(1)) = True Then
                                        Else
                                            Log(57, Rs.Exception, EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rclst(1))
                                        End If
                                        ' The area passed to E000MeiUpd shifts with bytKub as
                                        ' well.
                                        Call E000MeiUpd(frm, 10 + bytKub, intTool, lngUID, intMNID, bytDAC010, lngSOC)
                                    End If
                                Catch oExcept As Exception
                                    Log(58, oExcept.Message, EventLogEntryType.Error)
                                Finally
                                    Rs.Close(rclst(1))
                                End Try
                            Else
                                Log(59, Rs.Exception, EventLogEntryType.Warning)
                            End If
                        End If
                    Catch oExcept As Exception
                        Log(60, oExcept.Message, EventLogEntryType.Error)
                    Finally
                        Rs.Close(rclst(0))
                    End Try
                Else
                    Log(61, Rs.Exception, EventLogEntryType.Warning)
                End If
                PBar(4)
                PBar(1)
            ' Mode 7 saves one working frame row as a new row in store group 1. Unlike mode 5, the
            ' working row is opened read-only and is not re-pointed at the new store row.
            Case 7      'フレームテンプレート 保存
                PBar(-1, 9, "テンプレート 保存中")
                PBar(4)
                ' The dialog instance is local to this mode and is released after the save.
                Dim myT000 As New T000F
                ' The dialog is shown with the same arguments as in mode 5.
                Call T000Sho(myT000, 1, 1, intTool, -1)
                If myT000.intCancel = 0 Then
                    ' J, the first lngRec entry from the dialog, becomes int001 of the new
                    ' store row.
                    J = myT000.lngRec(0)
                    strSQL = SQL_SELECT_FROM("t_0010") _
                           & " WHERE tin000 = " & (intTool + 10 + bytKub) _
                           & " AND int000 = " & lngUID _
                           & " AND int001 = " & lngPID.ToString
                    ' No 2, 3 arguments here, because this mode never writes to the working row.
                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(0), strSQL) = True Then
                        Try
                            If Not rclst(0).BOF And Not rclst(0).EOF Then
                                intMNID = rclst(0).Fields("int001").Value
                                bytDAC010 = rclst(0).Fields("tin010").Value
                                lngSOC = rclst(0).Fields("int010").Value
                                ' Frame saves always go to store group 1, whatever
                                ' N100F.intMode is. The new int000 follows the same
                                ' highest-plus-one rule as mode 5.
                                I = 1
                                lngK = 0
                                strSQL = SQL_SELECT_FROM("t_1010") _
                                       & " WHERE tin000 = " & I _
                                       & " ORDER BY int000"
                                ' Ordered by int000 so that MoveLast gives the highest key in
                                ' group 1.
                                If Rs.Open(My.Settings.ADODB_ConnectionClass, rclst(1), strSQL, 2, 3) = True Then
                                    Try
                                        ' For example, if the highest int000 in group 1 is 41, the
                                        ' new frame gets 42. An empty group gives 1.
                                        If Rs.MoveLast(rclst(1)) = True Then
                                            lngK = rclst(1).Fields("int000").Value
                                        End If
                                        If Rs.AddNew(rclst(1)) = True Then
                                            lngK = lngK + 1
                                            lngNID = lngK
                                            rclst(1).Fields("tin000").Value = I   '010 DB
                                            rclst(1).Fields("int000").Value = lngK
                                            rclst(1).Fields("int001").Value = J
                                            ' As in mode 5, the store's int010 takes the working
                                            ' row's int011.
                                            rclst(1).Fields("int010").Value = rclst(0).Fields("int011").Value
                                            rclst(1).Fields("sin000").Value = rclst(0).Fields("sin000").Value
                                            rclst(1).Fields("vch000").Value = rclst(0).Fields("vch000").Value
                                            rclst(1).Fields("sin001").Value = rclst(0).Fields("sin001").Value
                                            rclst(1).Fields("vch010").Value = rclst(0).Fields("vch010").Value
                                            rclst(1).Fields("vch011").Value = rclst(0).Fields("vch011").Value
                                            rclst(1).Fields("vch012").Value = rclst(0).Fields("vch012").Value
                                            rclst(1).Fields("tex010").Value = rclst(0).Fields("tex010").Value
                                            rclst(1).Fields("tex011").Value = rclst(0).Fields("tex011").Value
                                            rclst(1).Fields("dat010").Value = rclst(0).Fields("dat010").Value
                                            If Rs.Update(rclst(1)) = False Then
                                                Log(62, Rs.Exception, EventLogEntryType.Warning)
                                                Rs.CancelUpdate(rclst(1))
                                            End If
                                            ' E000MeiUpd receives the new store keys (group 1 and
                                            ' lngK) and the shifted working area, 10 + bytKub.
                                            Call E000MeiUpd(frm, 10 + bytKub, intTool, lngUID, intMNID, I, lngK)
                                        Else
                                            Log(63, Rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    Catch oExcept As Exception
                                        Log(64, oExcept.Message, EventLogEntryType.Error)
                                    Finally
                                        Rs.Close(rclst(1))
                                    End Try
                                Else
                                    Log(65, Rs.Exception, EventLogEntryType.Warning)
                                End If
                            End If
                        Catch oExcept As Exception
                            Log(66, oExcept.Message, EventLogEntryType.Error)
                        Finally
                            Rs.Close(rclst(0))
                        End Try
                    Else
                        Log(67, Rs.Exception, EventLogEntryType.Warning)
                    End If
                Else
                    ' If the dialog is cancelled, lngNID comes back as -1 and nothing is
                    ' saved.
                    lngNID = -1
                End If
                ' The dialog instance is released before the progress display is closed.
                myT000 = Nothing
                PBar(4)
                PBar(1)
        End Select
    End Sub
End Module
