' Opens the F100F editing form for the items selected in the list view of the caller's current
' tab, loads their stored rows, builds the form's tabs and screens, and ends by opening an E900F
' form tied to it. Control runs through stages, and each stage runs only when the previous one
' left rtn True. The stages are: one or two passes over the selected items, chosen by intMode; a
' pass that reads each item's title and builds one tab and screen per item; the E900Tmp call; and
' seeding of default rows in t_0100 and t_0101 when the user has none. After seeding, the grid,
' trees, status colour and version display are set up. A failed stage closes F100F and the
' function returns False, while the module-level LoadArray and ItemArray are reset along the way.
Partial Module F100B
    ''' <summary>
    ''' Returns True only when every stage has succeeded and the E900F form has been shown. frm
    ''' supplies the tool, the user ID and the list view. intMode picks the loading path: 0 and 1
    ''' check permissions and call F100Get, 2 and 3 call E900GetTmp, and any other value leaves rtn
    ''' False, so the form is closed at once. With no item selected, rtn also stays False.
    ''' </summary>
    Public Function F100Sho(ByRef F100F As F100F, ByRef frm As E000F, ByRef intMode As Short) As Boolean

        Dim rtn As Boolean

        Dim ADOP As New ADODB_Processing.Recordset
        Dim strSQL As String
        Dim Ador(2) As ADODB.Recordset

        Dim strTitle As String
        Dim strTabTxt As String

        Dim strTmpFil As String

        Dim intMkb As Short
        Dim intKou As Short
        Dim intKubn As Short

        Dim btKbn As Byte
        Dim lngUID As Integer
        Dim lngTID As Integer

        Dim strErr As String = ""

        Dim i As Short

        Dim lv As ListViewItem
        Dim intY As Short
        Dim intM As Short

        Dim objLv As ListView
        Dim obj_Sc As SplitContainer
        Dim intF100D As Short

        ' Starts at -1 and is passed to F100Set for every selected item in the third pass.
        Dim intStaTmp As Short = -1
        ' The progress display opened here is ended with Pbar(1) on both the success path (the
        ' Finally of the last stage) and the failure path (the final Else), with Pbar(4) calls
        ' spread through the stages in between.
        Pbar(-1, 5, "工程表 入力編集 読込中")
        Pbar(4)

        ' The form is shown, owned by N100F, before any data is loaded, so every failure path
        ' below has to close it again.
        F100F.Show(N100F)
        F100F.Icon = My.Resources.ico1001

        Font_Size(F100F)

        Pbar(4)

        ' These caller values are copied onto the form first because the queries below read
        ' F100F.intTool and F100F.lngUID rather than frm's.
        F100F.frm = frm
        F100F.intTool = frm.intTool
        F100F.intMode = intMode

        F100F.lngUID = frm.lngUID

        F100F.intTyp = 100

        Pbar(4)

        strTabTxt = ""
        ' strTabTxt starts empty so the first title needs no separator, and the form's array reset
        ' methods are all called with 0 before any tab or control is built from the selected
        ' items.
        F100F.TabPageArray_ReDim(0)

        F100F.ControlArray_ReDim(0)
        F100F.GridArray_ReDim(0, 0)
        F100F.BarArray_ReDim(0)
        F100F.LinkArray_ReDim(0)

        ' ListView登録
        intF100D = frm.VSIT(0).SelectedIndex
        ' The tab index selected in frm.VSIT(0) names both controls: index 2 looks up
        ' "SplitContainer2" on tab page 2, then "ListView2" in its second panel. A control that is
        ' not found gives Nothing, and the loops below then raise an exception outside any Try.
        obj_Sc = CType(frm.TabControl1.TabPages(intF100D).Controls("SplitContainer" & intF100D.ToString), SplitContainer)
        objLv = CType(obj_Sc.Panel2.Controls("ListView" & intF100D.ToString), ListView)

        Select Case intMode
            Case 0, 1

                ' LoadArray is module-level and is reset here and again before the second pass, so
                ' each pass starts from a one-element array.
                ReDim LoadArray(0)

                ' 条件設定
                For Each lv In objLv.Items

                    ' Only selected items count. rtn is set False at the start of each one and
                    ' back to True only when that item succeeds, so after the loop it is True only
                    ' if every selected item got through.
                    If lv.Selected Then

                        '復元
                        rtn = False

                        ' The item name holds a one-character prefix before the record number, so
                        ' a name like "M123" gives lngMID 123. CInt sits outside the Try, so a
                        ' non-numeric name raises out of F100Sho.
                        F100F.lngMID = CInt(Mid(lv.Name, 2))

                        ' VB evaluates + before &, so intTool is added to 10 before the text is
                        ' joined: with intTool 3 the clause reads "tin000 = 13". The three keys
                        ' pick this user's row for the item.
                        strSQL = SQL_SELECT_FROM("t_0010") _
                               & " WHERE tin000 = " & F100F.intTool + 10 _
                               & " AND int000 = " & F100F.lngUID _
                               & " AND int001 = " & F100F.lngMID

                        If ADOP.Open(My.Settings.ADODB_ConnectionClass, Ador(0), strSQL) Then

                            Try
                                If Not Ador(0).BOF And Not Ador(0).EOF Then

                                    ' The row names the template by tin010, int010 and int011,
                                    ' which Check_Temp uses to decide whether the item may be
                                    ' opened.
                                    btKbn = Ador(0).Fields("tin010").Value
                                    lngTID = Ador(0).Fields("int010").Value
                                    lngUID = Ador(0).Fields("int011").Value

                                    If Check_Temp(btKbn, lngTID, lngUID) Then

                                        ' E000DelDat runs once for each selected item that passes
                                        ' the check. If it fails, the loop stops with rtn False
                                        ' and the form is closed later.
                                        If E000DelDat(F100F, 10, 20) Then
                                            rtn = True
                                        Else
                                            MessageBox.Show("作業領域を確保できませんでした。", _
                                                                     "確認", _
                                                                     MessageBoxButtons.OK, _
                                                                     MessageBoxIcon.Exclamation)

                                            Exit For
                                        End If

                                    Else
                                        MessageBox.Show("このテンプレートの使用権限がありません。", _
                                                               "確認", _
                                                               MessageBoxButtons.OK, _
                                                               MessageBoxIcon.Exclamation)

                                        Exit For
                                    End If

                                Else
                                    ' A missing row ends the pass silently with rtn False; no
                                    ' message is shown in this case.
                                    Exit For
                                End If

                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                Exit For

                            Finally
                                ' Finally also runs on Exit For, so the recordset is closed on
                                ' every path out of the Try.
                                ADOP.Close(Ador(0))
                            End Try

                        Else
                            ' When the open itself fails, ADOP.Exception supplies the text written
                            ' to the log.
                            Log(2, ADOP.Exception, EventLogEntryType.Warning)
                            Exit For
                        End If

                    End If

                Next

                ' The second pass repeats the same lookup, this time also reading the title and
                ' handing the row to F100Get. It runs only if the first pass succeeded for every
                ' selected item.
                If rtn Then

                    ReDim LoadArray(0)
                    ' 条件設定

                    For Each lv In objLv.Items

                        If lv.Selected Then

                            '復元
                            rtn = False

                            F100F.lngMID = CInt(Mid(lv.Name, 2))

                            strSQL = SQL_SELECT_FROM("t_0010") _
                                   & " WHERE tin000 = " & F100F.intTool + 10 _
                                   & " AND int000 = " & F100F.lngUID _
                                   & " AND int001 = " & F100F.lngMID

                            If ADOP.Open(My.Settings.ADODB_ConnectionClass, Ador(0), strSQL) Then

                                Try
                                    If Not Ador(0).BOF And Not Ador(0).EOF Then

                                        btKbn = Ador(0).Fields("tin010").Value
                                        lngTID = Ador(0).Fields("int010").Value
                                        lngUID = Ador(0).Fields("int011").Value
                                        strTitle = Ador(0).Fields("vch010").Value

                                        ' On failure strErr, which starts as an empty string, is
                                        ' shown unchanged as the message text.
                                        If F100Get(F100F, intF100D, btKbn, lngTID, lngUID, strTitle, strErr) Then
                                            rtn = True
                                        Else
                                            MessageBox.Show(strErr, _
                                                             "確認", _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Exclamation)

                                            Exit For
                                        End If

                                    Else
                                        ' The first pass already stopped on a missing row, so this
                                        ' message appears only if the row is gone between the two
                                        ' lookups.
                                        MessageBox.Show("このテンプレートはタイトルがありません。", _
                                                           "確認", _
                                                           MessageBoxButtons.OK, _
                                                           MessageBoxIcon.Exclamation)

                                        Exit For
                                    End If

                                Catch ex As Exception

                                    Log(7, ex.Message, EventLogEntryType.Error)
                                    MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & ex.Message, _
                                                     "確認", _
                                                     MessageBoxButtons.OK, _
                                                     MessageBoxIcon.Exclamation)

                                    Exit For

                                Finally
                                    ADOP.Close(Ador(0))
                                End Try

                            Else
                                Log(8, ADOP.Exception, EventLogEntryType.Warning)
                                MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & ADOP.Exception, _
                                                   "確認", _
                                                   MessageBoxButtons.OK, _
                                                   MessageBoxIcon.Exclamation)

                                Exit For
                            End If

                        End If

                    Next

                End If

            Case 2, 3

                ' Modes 2 and 3 skip the permission check and the row lookup, and show no message
                ' on failure. The loop stops at the first selected item that fails, so rtn is True
                ' only if every selected item loaded.
                For Each lv In objLv.Items

                    If lv.Selected Then

                        '復元
                        rtn = False

                        F100F.lngMID = CInt(Mid(lv.Name, 2))

                        ' E900GetTmp receives the form with lngMID already set to this item's
                        ' number.
                        If E900GetTmp(F100F) Then
                            rtn = True
                        Else
                            Exit For
                        End If

                    End If

                Next

        End Select

        ' The third pass runs after either loading path. It uses tin000 = intTool + 20 instead of
        ' + 10 and reads each item's sin010 and title to build one tab and screen per item.
        If rtn Then

            ' ItemArray is module-level and is reset once here, before any item of this pass is
            ' handled.
            ReDim ItemArray(0)
            ' 条件設定
            For Each lv In objLv.Items

                If lv.Selected Then

                    '復元
                    rtn = False

                    F100F.lngMID = CInt(Mid(lv.Name, 2))

                    strSQL = SQL_SELECT_FROM("t_0010") _
                           & " WHERE tin000 = " & F100F.intTool + 20 _
                           & " AND int000 = " & F100F.lngUID _
                           & " AND int001 = " & F100F.lngMID

                    If ADOP.Open(My.Settings.ADODB_ConnectionClass, Ador(0), strSQL) Then

                        Try
                            If Not Ador(0).BOF And Not Ador(0).EOF Then

                                intMkb = Ador(0).Fields("sin010").Value
                                strTitle = Ador(0).Fields("vch010").Value

                                ' Titles are joined with "_" in list order, so titles "A" and "B"
                                ' give "A_B", which later becomes the form caption.
                                If Len(strTabTxt) = 0 Then
                                    strTabTxt = strTitle
                                Else
                                    strTabTxt = strTabTxt & "_" & strTitle
                                End If

                                ' intKou keeps the value intKubn held before E900Tab is called
                                ' with it. For the first item, intKubn has not yet been assigned
                                ' and is 0.
                                intKou = intKubn

                                ' A title "Plan" with int000 5 and int001 7 gives "Plan-5-7.xls",
                                ' if ValidFileName leaves the title unchanged.
                                strTmpFil = ValidFileName(strTitle) _
                                & "-" & Ador(0).Fields("int000").Value.ToString _
                                & "-" & Ador(0).Fields("int001").Value.ToString _
                                & ".xls"

                                If E900Tab(F100F, strTmpFil, intKubn, intMkb) Then

                                    ' intStaTmp, intY and intM keep their start values of -1, 0
                                    ' and 0 unless F100Set changed them for an earlier item.
                                    If F100Set(F100F, intStaTmp, intKou, intY, intM) Then
                                        rtn = True
                                    Else
                                        MessageBox.Show("画面を作成できませんでした。", _
                                                         "確認", _
                                                         MessageBoxButtons.OK, _
                                                         MessageBoxIcon.Exclamation)
                                        Exit For
                                    End If

                                Else
                                    MessageBox.Show("画面タブを作成できませんでした。", _
                                                     "確認", _
                                                     MessageBoxButtons.OK, _
                                                     MessageBoxIcon.Exclamation)
                                    Exit For
                                End If

                            Else
                                ' As in the first pass, a missing row stops the loop silently with
                                ' rtn False.
                                Exit For
                            End If

                        Catch ex As Exception
                            Log(9, ex.Message, EventLogEntryType.Error)
                            Exit For

                        Finally
                            ADOP.Close(Ador(0))
                        End Try

                    Else
                        Log(10, ADOP.Exception, EventLogEntryType.Warning)
                        Exit For
                    End If

                End If

            Next

        End If

        If rtn Then

            rtn = False

            ' The caption is set from the joined titles before E900Tmp builds the template screen,
            ' and a failure there leaves rtn False so the final Else closes the form.
            F100F.Text = strTabTxt
            If E900Tmp(F100F) Then
                rtn = True
            Else
                MessageBox.Show("テンプレート画面を作成できませんでした。", _
                                 "確認", _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Exclamation)
            End If

        End If

        ' The last stage runs inside one Try whose Finally closes F100F whenever rtn is still
        ' False, and that includes every Return False below.
        If rtn Then

            rtn = False

            Pbar(4)

            Try

                ' 条件設定
                strSQL = SQL_SELECT_FROM("t_0100") _
                       & " WHERE tin000 = " & F100F.intTool + 20 _
                       & " AND int000 = " & F100F.lngUID _
                       & " AND int001 > -1 ORDER BY int001"

                If ADOP.Open(My.Settings.ADODB_ConnectionClass, Ador(0), strSQL, 2, 3) Then

                    Try

                        ' A successful MoveLast means the user already has rows in t_0100, so
                        ' nothing is added; otherwise default rows are written one at a time.
                        If ADOP.MoveLast(Ador(0)) Then

                        Else
                            ' The defaults use int001 10, 20 and 30 with int002 0, 1 and 2, and
                            ' the 20 row is written only when Database_District is 88. Each AddNew
                            ' is followed by Update, and a failed Update is undone with
                            ' CancelUpdate before returning False.
                            If ADOP.AddNew(Ador(0)) Then

                                Ador(0).Fields("tin000").Value = F100F.intTool + 20
                                Ador(0).Fields("int000").Value = F100F.lngUID
                                Ador(0).Fields("int001").Value = 10
                                Ador(0).Fields("int002").Value = 0
                                Ador(0).Fields("int003").Value = 1

                                If ADOP.Update(Ador(0)) Then

                                Else
                                    Log(11, ADOP.Exception, EventLogEntryType.Warning)
                                    ADOP.CancelUpdate(Ador(0))
                                    Return False
                                End If
                            Else
                                Log(12, ADOP.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            If Database_District = 88 Then

                                If ADOP.AddNew(Ador(0)) Then

                                    Ador(0).Fields("tin000").Value = F100F.intTool + 20
                                    Ador(0).Fields("int000").Value = F100F.lngUID
                                    Ador(0).Fields("int001").Value = 20
                                    Ador(0).Fields("int002").Value = 1
                                    Ador(0).Fields("int003").Value = 1

                                    If ADOP.Update(Ador(0)) Then

                                    Else
                                        Log(13, ADOP.Exception, EventLogEntryType.Warning)
                                        ADOP.CancelUpdate(Ador(0))
                                        Return False
                                    End If
                                Else
                                    Log(14, ADOP.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If

                            If ADOP.AddNew(Ador(0)) Then

                                Ador(0).Fields("tin000").Value = F100F.intTool + 20
                                Ador(0).Fields("int000").Value = F100F.lngUID
                                Ador(0).Fields("int001").Value = 30
                                Ador(0).Fields("int002").Value = 2
                                Ador(0).Fields("int003").Value = 1

                                If ADOP.Update(Ador(0)) Then

                                Else
                                    Log(15, ADOP.Exception, EventLogEntryType.Warning)
                                    ADOP.CancelUpdate(Ador(0))
                                    Return False
                                End If
                            Else
                                Log(16, ADOP.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                        End If

                    Catch ex As Exception

                        Log(17, ex.Message, EventLogEntryType.Error)
                        Return False

                    Finally
                        ADOP.Close(Ador(0))
                    End Try

                Else
                    Log(18, ADOP.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' 条件設定
                strSQL = SQL_SELECT_FROM("t_0101") _
                       & " WHERE tin000 = " & F100F.intTool + 20 _
                       & " AND int000 = " & F100F.lngUID _
                       & " ORDER BY int001"

                ' t_0101 is seeded the same way: rows are added only when MoveLast fails.
                If ADOP.Open(My.Settings.ADODB_ConnectionClass, Ador(0), strSQL, 2, 3) Then

                    Try

                        If ADOP.MoveLast(Ador(0)) Then

                        Else
                            ' Three groups are written, tin001 0 to 2. Each has a header row at
                            ' int001 -1 and item rows at 10 and 30, plus 20 only where
                            ' Database_District is 88, which makes 9 rows in all, or 12 for
                            ' district 88.
                            For i = 0 To 2
                                If ADOP.AddNew(Ador(0)) Then

                                    Ador(0).Fields("tin000").Value = F100F.intTool + 20
                                    Ador(0).Fields("int000").Value = F100F.lngUID
                                    Ador(0).Fields("tin001").Value = i
                                    Ador(0).Fields("int001").Value = -1
                                    Ador(0).Fields("sin010").Value = 0
                                    Ador(0).Fields("vch010").Value = ""
                                    Ador(0).Fields("vch011").Value = ""
                                    Ador(0).Fields("vch012").Value = ""
                                    Ador(0).Fields("mon010").Value = 0
                                    Ador(0).Fields("vch013").Value = ""
                                    Ador(0).Fields("mon011").Value = 0
                                    Ador(0).Fields("mon012").Value = 0
                                    ' The header's rea010 takes the height setting for group 0,
                                    ' the width setting for group 1 and 1 for group 2.
                                    Select Case i
                                        Case 0
                                            Ador(0).Fields("rea010").Value = My.Settings.F100F_Net_Height
                                        Case 1
                                            Ador(0).Fields("rea010").Value = My.Settings.F100F_Net_Width
                                        Case 2
                                            Ador(0).Fields("rea010").Value = 1
                                    End Select
                                    Ador(0).Fields("tex010").Value = ""
                                    ' sin020 takes the F100F_Ritu setting only in group 0's
                                    ' header; every other row stores 0.
                                    Select Case i
                                        Case 0
                                            Ador(0).Fields("sin020").Value = My.Settings.F100F_Ritu
                                        Case 1, 2
                                            Ador(0).Fields("sin020").Value = 0
                                    End Select

                                    If ADOP.Update(Ador(0)) Then

                                    Else
                                        Log(19, ADOP.Exception, EventLogEntryType.Warning)
                                        ADOP.CancelUpdate(Ador(0))
                                        Return False
                                    End If
                                Else
                                    Log(20, ADOP.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                                ' Item rows share mon010 = 1 and vch013 = "式"; only the vch010
                                ' text and int001 differ between them.
                                If ADOP.AddNew(Ador(0)) Then

                                    Ador(0).Fields("tin000").Value = F100F.intTool + 20
                                    Ador(0).Fields("int000").Value = F100F.lngUID
                                    Ador(0).Fields("tin001").Value = i
                                    Ador(0).Fields("int001").Value = 10
                                    Ador(0).Fields("sin010").Value = 0
                                    Ador(0).Fields("vch010").Value = "直接工事費"
                                    Ador(0).Fields("vch011").Value = ""
                                    Ador(0).Fields("vch012").Value = ""
                                    Ador(0).Fields("mon010").Value = 1
                                    Ador(0).Fields("vch013").Value = "式"
                                    Ador(0).Fields("mon011").Value = 0
                                    Ador(0).Fields("mon012").Value = 0
                                    Ador(0).Fields("rea010").Value = 0
                                    Ador(0).Fields("tex010").Value = ""
                                    Ador(0).Fields("sin020").Value = 0

                                    If ADOP.Update(Ador(0)) Then

                                    Else
                                        Log(21, ADOP.Exception, EventLogEntryType.Warning)
                                        ADOP.CancelUpdate(Ador(0))
                                        Return False
                                    End If
                                Else
                                    Log(22, ADOP.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                                If Database_District = 88 Then

                                    If ADOP.AddNew(Ador(0)) Then

                                        Ador(0).Fields("tin000").Value = F100F.intTool + 20
                                        Ador(0).Fields("int000").Value = F100F.lngUID
                                        Ador(0).Fields("tin001").Value = i
                                        Ador(0).Fields("int001").Value = 20
                                        Ador(0).Fields("sin010").Value = 0
                                        Ador(0).Fields("vch010").Value = "総合工程"
                                        Ador(0).Fields("vch011").Value = ""
                                        Ador(0).Fields("vch012").Value = ""
                                        Ador(0).Fields("mon010").Value = 1
                                        Ador(0).Fields("vch013").Value = "式"
                                        Ador(0).Fields("mon011").Value = 0
                                        Ador(0).Fields("mon012").Value = 0
                                        Ador(0).Fields("rea010").Value = 0
                                        Ador(0).Fields("tex010").Value = ""
                                        Ador(0).Fields("sin020").Value = 0
                                        If ADOP.Update(Ador(0)) Then

                                        Else
                                            Log(23, ADOP.Exception, EventLogEntryType.Warning)
                                            ADOP.CancelUpdate(Ador(0))
                                            Return False
                                        End If
                                    Else
                                        Log(24, ADOP.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If

                                If ADOP.AddNew(Ador(0)) Then

                                    Ador(0).Fields("tin000").Value = F100F.intTool + 20
                                    Ador(0).Fields("int000").Value = F100F.lngUID
                                    Ador(0).Fields("tin001").Value = i
                                    Ador(0).Fields("int001").Value = 30
                                    Ador(0).Fields("sin010").Value = 0
                                    Ador(0).Fields("vch010").Value = "経費"
                                    Ador(0).Fields("vch011").Value = ""
                                    Ador(0).Fields("vch012").Value = ""
                                    Ador(0).Fields("mon010").Value = 1
                                    Ador(0).Fields("vch013").Value = "式"
                                    Ador(0).Fields("mon011").Value = 0
                                    Ador(0).Fields("mon012").Value = 0
                                    Ador(0).Fields("rea010").Value = 0
                                    Ador(0).Fields("tex010").Value = ""
                                    Ador(0).Fields("sin020").Value = 0

                                    If ADOP.Update(Ador(0)) Then

                                    Else
                                        Log(25, ADOP.Exception, EventLogEntryType.Warning)
                                        ADOP.CancelUpdate(Ador(0))
                                        Return False
                                    End If
                                Else
                                    Log(26, ADOP.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                            Next
                        End If

                    Catch ex As Exception

                        Log(27, ex.Message, EventLogEntryType.Error)
                        Return False

                    Finally
                        ADOP.Close(Ador(0))
                    End Try

                Else
                    Log(28, ADOP.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' From here the loaded and seeded data is turned into the screen, and F100GetHen
                ' runs before the grid setup calls.
                F100GetHen(F100F)

                ' The grid control FpSpread1 is moved onto tab page 1 of TabControl3 after that
                ' tab is selected.
                F100F.TabControl3.SelectTab(1)

                F100F.FpSpread1.Parent = F100F.TabControl3.TabPages(1)

                ' F100Kou, F100Ini and F100Col must each return True. A False from any of them
                ' returns False and the Finally closes the form; F100Col receives the form's own
                ' sngCol.
                If F100Kou(F100F, False) Then

                Else
                    Return False
                End If

                If F100Ini(F100F) Then

                    If F100Col(F100F, F100F.sngCol) Then

                    Else
                        Return False
                    End If

                Else
                    Return False
                End If

                Call F100RitDsp(F100F)

                F100F.TreeView(0).ImageList = N100F.ImageList(0)

                ' Cases 1 and 2 of this value are checked against t_0101 below, and any other
                ' value is kept as returned.
                intKubn = F100KouKubGet(F100F)

                Select Case intKubn
                    Case 1

                        ' Case 1 looks in group tin001 0 for rows with int001 of 1000 or more
                        ' under frm.lngUID, which equals F100F.lngUID as set above. With no such
                        ' row, intKubn falls back to 0.
                        strSQL = SQL_SELECT_FROM("t_0101") _
                               & " WHERE tin000 = " & F100F.intTool + 20 _
                               & " AND int000 = " & frm.lngUID _
                               & " AND tin001 = " & 0 _
                               & " AND int001 >= 1000"

                        If ADOP.Open(My.Settings.ADODB_ConnectionClass, Ador(0), strSQL, 0, 1) Then

                            Try

                                If Not Ador(0).BOF And Not Ador(0).EOF Then

                                Else
                                    intKubn = 0
                                End If

                            Catch ex As Exception
                                Log(32, ex.Message, EventLogEntryType.Error)
                                Return False

                            Finally
                                ADOP.Close(Ador(0))
                            End Try

                        Else
                            Log(33, ADOP.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    Case 2

                        ' Case 2 checks group tin001 1 the same way. A match also sets
                        ' F100F.intKub to 1, and no match sets intKubn to 0.
                        strSQL = SQL_SELECT_FROM("t_0101") _
                               & " WHERE tin000 = " & F100F.intTool + 20 _
                               & " AND int000 = " & frm.lngUID _
                               & " AND tin001 = " & 1 _
                               & " AND int001 >= 1000"

                        If ADOP.Open(My.Settings.ADODB_ConnectionClass, Ador(0), strSQL, 0, 1) Then

                            Try

                                If Not Ador(0).BOF And Not Ador(0).EOF Then

                                    F100F.intKub = 1

                                Else
                                    intKubn = 0
                                End If

                            Catch ex As Exception
                                Log(29, ex.Message, EventLogEntryType.Error)
                                Return False

                            Finally
                                ADOP.Close(Ador(0))
                            End Try

                        Else
                            Log(30, ADOP.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                End Select

                ' intSta drives the background colour below: 0 gives transparent, 1 light pink and
                ' 2 light yellow, while other values leave the colours unchanged.
                F100F.intSta = intKubn

                ' The three trees are filled by key "T0", "T1" and "T2" before F100TreSel runs.
                Call F100Tre(F100F, 0, "T0")
                Call F100Tre(F100F, 0, "T1")
                Call F100Tre(F100F, 0, "T2")

                Call F100TreSel(F100F)

                Select Case F100F.intSta
                    Case 0
                        F100F.SplitContainer1.BackColor = Color.Transparent
                        F100F.TabPage3.BackColor = Color.Transparent
                    Case 1
                        F100F.SplitContainer1.BackColor = Color.LightPink
                        F100F.TabPage3.BackColor = Color.LightPink
                    Case 2
                        F100F.SplitContainer1.BackColor = Color.LightYellow
                        F100F.TabPage3.BackColor = Color.LightYellow
                End Select

                F100Ver(F100F, 0)

                rtn = True

            Catch ex As Exception
                Log(31, ex.Message, EventLogEntryType.Error)
                MessageBox.Show("テンプレート画面を表示できませんでした。" & vbCr & ex.Message, _
                                 "確認", _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Exclamation)
                Return False

            Finally
                ' Pbar(4) and Pbar(1) run on every exit from the Try, including the Return False
                ' paths.
                Pbar(4)
                Pbar(1)

                ' rtn is set True only as the last step of the Try, so every Return False or
                ' exception leaves it False and the form is closed here.
                If rtn = False Then
                    F100F.Close()
                End If
            End Try

            ' Reached only when the Try completed with rtn True, since every failure inside it
            ' returns.
            Dim objE900F As New E900F

            ' E900Sho receives both frm and F100F. For a nonzero intKubn, F100Pst runs after it,
            ' followed by a second F100Ver(F100F, 0).
            E900Sho(objE900F, frm, F100F)

            If intKubn > 0 Then
                Call F100Pst(F100F)
                Call F100Ver(F100F, 0)
            End If

            ' E900_GI joins the new E900F with F100F as the last step before the function reports
            ' success.
            Call E900_GI(objE900F, F100F)

            ' This is the only place the result is set True; every other exit returns False.
            F100Sho = True

        Else

            ' Reached when any loading stage left rtn False, including an intMode outside 0 to 3
            ' or no selected item.
            Pbar(4)
            Pbar(1)

            F100F.Close()
        End If

    End Function

End Module
