' Drives a modal dialog that builds its input controls from rows of table t_0012, fills or reloads
' their values, and turns the chosen values into a colon-separated condition string. H100Sho
' prepares the form and clears and loads its work rows through the E000 routines; in mode 1 it
' rebuilds them from an existing string with H100Put instead. It then builds the controls with
' H100Set and sizes the scroll area with H100Tmp before showing the dialog. H100Fun takes the
' finished dialog and, depending on mode, cancel flag and change flag, stores or deletes the work
' rows; in mode 1 it also encodes the current values into strTag with H100Get. H100Upd reads such
' strings back from t_0010 and tests them against data rows, while the H100Kou routines copy, seed
' and transfer the t_0032 rows with int001 2 and 3. Rows are told apart by tin000, which holds the
' tool number plus 0, 10 or 20.
Imports Microsoft.VisualBasic.Compatibility

Module H100B
    '******************************************************************************
    'Module Name        : H100B
    '
    'Description        : テンプレート
    '******************************************************************************
    Public Function H100Sho(ByRef H100F As H100F, ByRef frm As Object, ByRef intMode As Short) As Boolean

        '初期処理
        '処理
        Dim intSts As Short = -1, intPct As Integer = 5, strMsg As String = "テンプレート絞り込み 起動中"
        ' H100Sho returns True only when every setup step succeeded and the dialog was shown
        ' modally; on any failure it shows a warning, closes the form and returns False. Progress
        ' goes through PBar: first status -1 with 5 and the caption text, then status 4 between
        ' steps, and status 1 just before the dialog shows or the form closes.
        PBar(intSts, intPct, strMsg)

        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)      '進行メーター
        ' A saved location equal to the default Point, which is (0, 0), is the only case in which
        ' the form is centred on screen; any other saved value leaves StartPosition as it is.
        If My.Settings.H100F_Location = New System.Drawing.Point Then
            H100F.StartPosition = FormStartPosition.CenterScreen
        End If
        H100F.Icon = My.Resources.ico1001
        Font_Size(H100F)

        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)      '進行メーター
        ' frm is late-bound. Mode 0 reads intTool and lngUID from it and keeps a reference in
        ' H100F.frm. Mode 1 forces tool 1 and stores the caller's UID negated, so 42 becomes -42,
        ' and does not set H100F.frm. Any other mode sets neither, so later queries use whatever
        ' the form already holds.
        Select Case intMode
            Case 0
                H100F.intTool = frm.intTool
                H100F.frm = frm
                H100F.lngUID = frm.lngUID
            Case 1
                H100F.intTool = 1
                H100F.lngUID = -frm.lngUID
        End Select
        H100F.intMode = intMode
        H100F.intTyp = -1

        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)      '進行メーター
        ' Both form arrays are reset before H100Set and H100Get fill or read them, so entries from
        ' an earlier use of the form are not carried over.
        H100F.TabPageArray_ReDim(0)
        H100F.ControlArray_ReDim(0)
        '' １行目処理
        ReDim LoadArray(0)
        ' E000DelDat with 10 and 20 must succeed before anything else runs. Its result seeds
        ' H100Sho, and each later step resets it to False before trying, so the first failure
        ' skips every remaining step.
        If E000DelDat(H100F, 10, 20) Then
            H100Sho = True
        Else
            MessageBox.Show("作業領域を確保できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        '' ２行目処理
        If H100Sho Then
            ' Mode 0 loads the work rows through E000GetDat. Mode 1 instead rebuilds them from the
            ' condition string held in the caller's Label9.Tag. The text is first copied into a
            ' local, and H100Put consumes that local, so the tag itself keeps its text.
            Select Case intMode
                Case 0
                    '' 新規
                    ReDim LoadArray(0)
                    H100Sho = False
                    If E000GetDat(H100F, 10, 20) Then
                        H100Sho = True
                    End If
                Case 1
                    '' 修正
                    Dim strWork As String = frm.Label9.Tag
                    H100Sho = H100Put(H100F, strWork)
            End Select
        End If
        If H100Sho Then
            H100Sho = False
            H100F.TabControl2.TabPages.Item(0).Text = ""
            ' H100Set lays out the controls starting at tab 0 and control index 0, after the first
            ' tab's caption has been blanked.
            If H100Set(H100F, 0, 0) Then
                H100Sho = True
            Else
                MessageBox.Show("画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            '' ３行目処理
            If H100Sho Then
                H100Sho = False
                '' 初期条件の絞り込み
                If H100Tmp(H100F) Then
                    H100Sho = True
                Else
                    MessageBox.Show("条件絞り込み画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If

        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
        If H100Sho Then
            intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
            intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)      '進行メーター
            ' ShowDialog blocks until the dialog closes, and H100Sho then returns True whichever
            ' way the user left it.
            H100F.ShowDialog()
            H100Sho = True
        Else
            intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
            intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)      '進行メーター
            ' On failure the form is closed without being shown, and the False result stays as it
            ' is.
            H100F.Close()
        End If

    End Function

    ''' <summary>
    ''' H100Fun is True when a step failed or the user declined to discard changes, and False when
    ''' the chosen path completed. When nothing was cancelled or changed and the cleanup succeeded,
    ''' it also sets intCancel to -1. LoadArray is reset to one element before each E000 call.
    ''' </summary>
    Public Function H100Fun(ByRef frm As H100F) As Boolean

        Dim bln As Boolean
        ReDim LoadArray(0)
        Select Case frm.intMode
            Case 0
                ' With intCancel 0 and changes pending, three calls run in order, each only if the
                ' previous one succeeded: E000DelDat with 20 and 10, E000PutDat with 20 and 10,
                ' then E000DelDat with 20 and 20. Any failure shows its own warning and makes the
                ' result True.
                If frm.intCancel = 0 Then
                    If frm.intChange = True Then
                        If E000DelDat(frm, 20, 10) Then
                            bln = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        '' ２行目処理
                        If bln Then
                            ReDim LoadArray(0)
                            bln = False
                            If E000PutDat(frm, 20, 10, Nothing) Then
                                bln = True
                            Else
                                MessageBox.Show("項目データを保存できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If
                        '' ３行目処理
                        If bln Then
                            ReDim LoadArray(0)
                            bln = False
                            If E000DelDat(frm, 20, 20) Then
                                bln = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If
                        ' An empty Then with an Else works as a negation here and further down:
                        ' the result becomes True only when bln is False.
                        If bln Then
                        Else
                            H100Fun = True
                        End If
                    Else
                        ' Without changes only E000DelDat with 20 and 20 runs, bracketed by PBar
                        ' calls; if it succeeds, the form is marked with intCancel -1.
                        Dim intSts As Short = -1, intPct As Integer = 2, strMsg As String = " 終了中"
                        PBar(intSts, intPct, strMsg)
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If E000DelDat(frm, 20, 20) Then
                            bln = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If bln Then
                            frm.intCancel = -1
                        Else
                            H100Fun = True
                        End If
                    End If
                Else
                    ' A cancel with pending changes must be confirmed. The answer is stored in
                    ' My.Settings.Q000F_Action and compared as a number: 6 is DialogResult.Yes and
                    ' 7 is DialogResult.No. The default button is the second one, so pressing
                    ' Enter takes the No path.
                    If frm.intChange = True Then
                        My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                        Select Case My.Settings.Q000F_Action
                            ' Yes deletes with 20 and 20; a failed deletion returns True at once.
                            Case 6
                                Dim intSts As Short = -1, intPct As Integer = 2, strMsg As String = " 終了中"
                                PBar(intSts, intPct, strMsg)
                                intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                                If E000DelDat(frm, 20, 20) Then
                                    bln = True
                                Else
                                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                                intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                                intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                                If bln Then
                                Else
                                    H100Fun = True
                                    Exit Function
                                End If
                            ' No returns True without touching the stored rows.
                            Case 7
                                H100Fun = True
                                Exit Function
                        End Select
                    Else
                        ' Cancelled without changes: the deletion with 20 and 20 runs, and the
                        ' result is True only if it fails.
                        Dim intSts As Short = -1, intPct As Integer = 2, strMsg As String = " 終了中"
                        PBar(intSts, intPct, strMsg)
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If E000DelDat(frm, 20, 20) Then
                            bln = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If bln Then
                        Else
                            H100Fun = True
                            Exit Function
                        End If
                    End If
                End If
            ' Mode 1 never stores through E000PutDat. On an accepted change it encodes the control
            ' values into frm.strTag with H100Get and then deletes with 20 and 20. If H100Get
            ' fails, the deletion is skipped and the result is True.
            Case 1
                If frm.intCancel = 0 Then
                    If frm.intChange = True Then
                        '' ★変更後
                        If H100Get(frm) Then
                            bln = True
                        Else
                            MessageBox.Show("設定を取得できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        If bln Then
                            Dim intSts As Short = -1, intPct As Integer = 2, strMsg As String = " 終了中"
                            PBar(intSts, intPct, strMsg)
                            intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                            If E000DelDat(frm, 20, 20) Then
                                bln = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                            intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                            intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        End If

                        If bln Then
                        Else
                            H100Fun = True
                        End If
                    Else
                        ' Unchanged and not cancelled: the same cleanup as in mode 0, and
                        ' intCancel becomes -1 on success.
                        Dim intSts As Short = -1, intPct As Integer = 2, strMsg As String = " 終了中"
                        PBar(intSts, intPct, strMsg)
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If E000DelDat(frm, 20, 20) Then
                            bln = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If bln Then
                            frm.intCancel = -1
                        Else
                            H100Fun = True
                        End If
                    End If
                Else
                    ' Unlike mode 0, neither answer exits early here. Both paths still reach the
                    ' end with the same outcome: True for No or for a failed deletion.
                    If frm.intChange = True Then
                        My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                        Select Case My.Settings.Q000F_Action
                            Case 6
                                Dim intSts As Short = -1, intPct As Integer = 2, strMsg As String = " 終了中"
                                PBar(intSts, intPct, strMsg)
                                intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                                If E000DelDat(frm, 20, 20) Then
                                    bln = True
                                Else
                                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                                intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                                intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                                If bln Then
                                Else
                                    H100Fun = True
                                End If
                            Case 7
                                H100Fun = True
                        End Select
                    Else
                        ' Cancelled without changes: a failed deletion is the only way to get
                        ' True.
                        Dim intSts As Short = -1, intPct As Integer = 2, strMsg As String = " 終了中"
                        PBar(intSts, intPct, strMsg)
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If E000DelDat(frm, 20, 20) Then
                            bln = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        intSts = 4 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        intSts = 1 : intPct = 0 : strMsg = "" : PBar(intSts, intPct, strMsg)
                        If bln Then
                        Else
                            H100Fun = True
                        End If
                    End If
                End If
        End Select

    End Function
    ''' <summary>
    ''' H100Set reads the form tool's rows from t_0012 in int013 order and hands each row whose
    ''' sin011 is 0 to Load_Control. It also grows the recorded extent of each tab page so that it
    ''' covers every placed control. intTab is the index of the first page. False is returned as
    ''' soon as the query, a field read or Load_Control fails; an exception is logged with number 1
    ''' and a failed Open with number 2.
    ''' </summary>
    Public Function H100Set(ByRef frm As Object, ByRef intTab As Short, ByRef intInd As Short) As Boolean

        '初期処理
        Dim bln As Boolean = True, i As Integer
        Dim Rs1 As New ADODB_Processing.Recordset
        Dim Adorc(0) As ADODB.Recordset
        Dim strSql As String
        Dim Temp As TabPage_Parameter
        Temp = New TabPage_Parameter
        '処理
        Dim shtTool As Short = frm.intTool
        Dim lngUID As Integer = frm.lngUID
        Dim lngMID As Integer = frm.lngMID
        ' The query selects this tool's rows with int000 0 and int001 2; ORDER BY int013 fixes the
        ' order in which Load_Control is called.
        strSql = SQL_SELECT_FROM("t_0012") &
            " WHERE tin000 = " & shtTool &
            " AND int000 = 0" &
            " AND int001 = 2" &
            " ORDER BY int013"
        ' Forward-only, read-only cursor: the rows are read once, in order, and never changed.
        If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If Rs1.MoveFirst(Adorc(0)) Then
                    Do Until Adorc(0).EOF
                        Dim lngUni As Integer = Adorc(0).Fields("int002").Value
                        Dim Cl1 As New Control_Setting
                        With Cl1
                            .strTxt = Adorc(0).Fields("vch010").Value
                            .bytKub = Adorc(0).Fields("tin010").Value
                            .lngTbl = Adorc(0).Fields("int010").Value
                            .lngRec = Adorc(0).Fields("int011").Value
                            .lngFie = Adorc(0).Fields("int012").Value
                            .intPag = Adorc(0).Fields("sin010").Value
                            .intKub = Adorc(0).Fields("sin011").Value
                            ' The sin020 and sin021 flags become FontStyle.Bold and
                            ' FontStyle.Italic, falling back to FontStyle.Regular, whose value is
                            ' zero.
                            If Adorc(0).Fields("sin020").Value = True Then
                                .intBol = FontStyle.Bold
                            Else
                                .intBol = FontStyle.Regular
                            End If
                            If Adorc(0).Fields("sin021").Value = True Then
                                .intIta = FontStyle.Italic
                            Else
                                .intIta = FontStyle.Regular
                            End If
                            .strNam = Adorc(0).Fields("vch022").Value
                            .intSiz = Adorc(0).Fields("sin023").Value
                            .lngLef = Adorc(0).Fields("int020").Value
                            .lngTop = Adorc(0).Fields("int021").Value
                            .lngWid = Adorc(0).Fields("int022").Value
                            .lngHei = Adorc(0).Fields("int023").Value
                        End With
                        ' Only rows with intKub 0 are placed. intPag is 1-based, so page 1 maps to
                        ' intTab and page 2 to intTab + 1. The page's stored extent is widened to
                        ' the control's right and bottom edges: a control at left 100 with width
                        ' 250 raises lngHor to at least 350. Temp is filled by TabPageArray_Get
                        ' and written back by TabPageArray_Set, and the same object is reused for
                        ' every row.
                        If Cl1.intKub = 0 Then
                            frm.TabPageArray_Get(intTab + (Cl1.intPag - 1), Temp)
                            If Temp.lngHor < Cl1.lngLef + Cl1.lngWid Then
                                Temp.lngHor = Cl1.lngLef + Cl1.lngWid
                            End If
                            If Temp.lngVer < Cl1.lngTop + Cl1.lngHei Then
                                Temp.lngVer = Cl1.lngTop + Cl1.lngHei
                            End If
                            frm.TabPageArray_Set(intTab + (Cl1.intPag - 1), Temp)
                            ' A failed Load_Control stops the loop and returns False; the Finally
                            ' block still closes the recordset.
                            If Load_Control(frm, intTab + (Cl1.intPag - 1), intInd, shtTool, lngUID, lngMID, Cl1) Then
                            Else
                                H100Set = False
                                Exit Function
                            End If
                        End If
                        Adorc(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                ' Any exception while reading fields, such as a null in a column assigned to a
                ' numeric member, is logged with number 1 and ends in False; Finally still closes
                ' the recordset.
                i = 1
                strSql = ex.Message
                Log(i, strSql, EventLogEntryType.Error)
                H100Set = False
                Exit Function
            Finally
                Rs1.Close(Adorc(0))
            End Try
        Else
            ' Open failed: Rs1.Exception holds the reason, which is logged as a warning with
            ' number 2.
            i = 2
            strSql = Rs1.Exception
            Log(i, strSql, EventLogEntryType.Warning)
            H100Set = False
            Exit Function
        End If

        H100Set = True

    End Function

    ''' <summary>
    ''' H100Tmp sets each tab page's scroll area from the extents H100Set recorded; the loop covers
    ''' page 0 only. lngHor and lngVer keep the running maximum across pages. The scroll position is
    ''' reset to the origin before the minimum size is applied, so the page starts at its top-left
    ''' corner. The result is always True.
    ''' </summary>
    Public Function H100Tmp(ByRef frm As H100F) As Boolean

        Dim bln As Boolean = True

        Dim Temp As TabPage_Parameter, Index As Short
        Dim lngHor As Integer, lngVer As Integer
        Temp = New TabPage_Parameter
        For Index = 0 To 0
            frm.TabPageArray_Get(Index, Temp)
            If lngHor < Temp.lngHor Then
                lngHor = Temp.lngHor
            End If
            If lngVer < Temp.lngVer Then
                lngVer = Temp.lngVer
            End If
            With frm.TabControl2.TabPages.Item(Index)
                .AutoScrollPosition = New System.Drawing.Point(0, 0)
                .AutoScrollMinSize = New System.Drawing.Size(lngHor, lngVer)
            End With
        Next Index

        H100Tmp = True

    End Function

    ''' <summary>
    ''' H100Get encodes the form's control values into frm.strTag. For each control entry with a
    ''' non-zero lngTbl, it reads the matching record under the entry's own tool plus 20, lngUID,
    ''' bytKub and lngRec, and appends one "kub.table.record.field.value:" entry. For example, kub
    ''' 0, table 15, record 7 and field 4005 holding 3 add "0.15.7.4005.3:". Combo entries are
    ''' written only when their value is above 0, and imdate entries whenever the value is not null.
    ''' Other kinds, missing records and null values add nothing.
    ''' </summary>
    Public Function H100Get(ByRef frm As H100F) As Boolean

        Dim bln As Boolean = True, i As Short, j As Integer, k As Integer
        Dim Rs1 = New ADODB_Processing.Recordset
        Dim Adorc(0) As ADODB.Recordset
        Dim Load As New Control_Parameter, strSql As String, strFie As String
        Dim strTmp As String = ""
        Dim intTool As Short, lngUID As Integer, lngMID As Integer, bytKub As Byte, lngTbl As Integer, lngRec As Integer, lngFie As Integer
        Dim strCon As String, strNam As String
        Dim datWork As Date
        For i = 0 To frm.ControlArray_Count - 1
            frm.ControlArray_Get(i, Load)
            intTool = Load.intTool
            lngUID = Load.lngUID
            lngMID = Load.lngMID
            bytKub = Load.bytKub
            lngTbl = Load.lngTbl
            lngRec = Load.lngRec
            lngFie = Load.lngFie
            Select Case lngTbl
                Case 0
                    ' Entries with lngTbl 0 have no table to read and are skipped.
                    Continue For
                Case Else
                    ' VB6.Format pads the table number to four digits, so table 15 is read from
                    ' t_0015.
                    strSql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) &
                        " WHERE tin000 = " & intTool + 20 &
                        " AND int000 = " & lngUID &
                        " AND tin001 = " & bytKub &
                        " AND int001 = " & lngRec
                    If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If Not (Adorc(0).BOF) And Not (Adorc(0).EOF) Then
                                ' The field code splits into a type and a column. lngFie \ 1000
                                ' plus one picks the prefix through Choose, and lngFie Mod 1000
                                ' gives the three-digit suffix: 4005 becomes int005, 2010 becomes
                                ' dat010 and 6001 becomes vch001. For codes of 9000 and above,
                                ' Choose returns Nothing, so the name is the suffix alone.
                                strFie = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
                                If Not IsDBNull(Adorc(0).Fields(strFie).Value) Then
                                    strCon = Load.strCon
                                    Select Case strCon
                                        Case "combo"
                                            ' For a combo, the value is compared with 0, so only a
                                            ' positive selection is recorded.
                                            If Adorc(0).Fields(strFie).Value > 0 Then
                                                strTmp = strTmp & bytKub.ToString & "." & lngTbl.ToString & "." & lngRec.ToString & "." & lngFie.ToString & "."
                                                Select Case lngFie \ 1000
                                                    Case 0, 1, 3, 4, 8 '' tin, mon, sin, int, rea
                                                        strTmp = strTmp & Adorc(0).Fields(strFie).Value.ToString & ":"
                                                    Case 6, 7 '' vch, tex
                                                        strTmp = strTmp & Adorc(0).Fields(strFie).Value & ":"
                                                    Case 2 '' dat
                                                        datWork = Adorc(0).Fields(strFie).Value
                                                        ' The escaped slashes are literal, so the date comes
                                                        ' out as yyyy/MM/dd whatever the culture's date
                                                        ' separator is, and the value holds no ':' that
                                                        ' would split the entry when it is parsed again.
                                                        strTmp = strTmp & datWork.ToString("yyyy\/MM\/dd") & ":"
                                                    Case Else
                                                End Select
                                            End If
                                        ' Date-picker entries are recorded whenever the field is
                                        ' not null, without the positive-value test used for
                                        ' combos.
                                        Case "imdate"
                                            strTmp = strTmp & bytKub.ToString & "." & lngTbl.ToString & "." & lngRec.ToString & "." & lngFie.ToString & "."
                                            Select Case lngFie \ 1000
                                                Case 0, 1, 3, 4, 8 '' tin, mon, sin, int, rea
                                                    strTmp = strTmp & Adorc(0).Fields(strFie).Value.ToString & ":"
                                                Case 6, 7 '' vch, tex
                                                    strTmp = strTmp & Adorc(0).Fields(strFie).Value & ":"
                                                Case 2 '' dat
                                                    datWork = Adorc(0).Fields(strFie).Value
                                                    strTmp = strTmp & datWork.ToString("yyyy\/MM\/dd") & ":"
                                                Case Else
                                            End Select
                                        Case Else
                                    End Select
                                End If
                            End If
                        Catch ex As Exception
                            ' A read error is logged as number 1 and a failed Open as number 2. In
                            ' both cases strTag keeps its old text, because it is only assigned
                            ' after the loop.
                            j = 1
                            strSql = ex.Message
                            Log(j, strSql, EventLogEntryType.Error)
                            H100Get = False
                            Exit Function
                        Finally
                            Rs1.Close(Adorc(0))
                        End Try
                    Else
                        j = 2
                        strSql = Rs1.Exception
                        Log(j, strSql, EventLogEntryType.Warning)
                        H100Get = False
                        Exit Function
                    End If
            End Select
        Next i
        ' strTag receives the whole string at once; if no entry qualifies, or the control array is
        ' empty, it becomes the empty string.
        frm.strTag = strTmp
        H100Get = True

    End Function

    ''' <summary>
    ''' H100Upd checks the stored condition strings against the current data and calls E000PatDel
    ''' for each condition row whose entries stop matching. Condition rows are read from t_0010 for
    ''' tool plus 10 and the form's UID, grouped by sin002. The sin002 -1 row with the largest
    ''' sin020 gives the last group number to visit, or 9 when there is none. Each group is read
    ''' twice: the first pass collects month spans from pairs of date entries, and the second tests
    ''' every entry against its data record. Log numbers 1 to 8 mark the failing step.
    ''' </summary>
    Public Function H100Upd(ByRef frm As H100F) As Boolean

        Dim bln As Boolean = True, i As Short, j As Integer, k As Integer
        Dim Rs1 = New ADODB_Processing.Recordset
        Dim Adorc(1) As ADODB.Recordset
        Dim strSql As String
        Dim strWork As String
        Dim intTool As Short = frm.intTool, lngUID As Integer = frm.lngUID, shtIdx As Short
        Dim aryNext(0) As Short

        '' ①データがある行数分次を繰り返し
        Dim shtCnt As Short
        strSql = SQL_SELECT_FROM("t_0010") &
            " WHERE tin000 = " & intTool + 10 &
            " AND int000 = " & lngUID &
            " AND sin002 = -1" &
            " ORDER BY sin020"
        ' Adorc(1) is borrowed here only to find the upper bound. MoveLast on rows ordered by
        ' sin020 lands on the highest value, and groups 0 to shtCnt inclusive are scanned.
        If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(1), strSql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                If Rs1.MoveLast(Adorc(1)) Then
                    shtCnt = Adorc(1).Fields("sin020").Value
                Else
                    ' With no sin002 -1 row, groups 0 through 9 are scanned.
                    shtCnt = 9
                End If
            Catch ex As Exception
                i = 1
                strSql = ex.Message
                Log(i, strSql, EventLogEntryType.Error)
                H100Upd = False
                Exit Function
            Finally
                Rs1.Close(Adorc(1))
            End Try
        Else
            i = 2
            strSql = Rs1.Exception
            Log(i, strSql, EventLogEntryType.Warning)
            H100Upd = False
            Exit Function
        End If
        ' shtPtn counts the month spans gathered for this group and restarts at 0 for each group.
        ' aryNext keeps its old length, but only its first shtPtn entries are read.
        For shtIdx = 0 To shtCnt
            Dim shtPtn As Short = 0
            '' ②範囲データがある行数分次を繰り返し
            strSql = SQL_SELECT_FROM("t_0010") &
                " WHERE tin000 = " & intTool + 10 &
                " AND int000 = " & lngUID &
                " AND sin002 = " & shtIdx.ToString &
                " ORDER BY int001"
            If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If Rs1.MoveFirst(Adorc(0)) Then
                        Dim bytKub As Byte, intTab As Integer, intInd As Integer, intKub As Integer
                        Do Until Adorc(0).EOF
                            If Not IsDBNull(Adorc(0).Fields("tex011").Value) Then
                                strWork = Adorc(0).Fields("tex011").Value
                                If strWork.Length > 0 Then
                                    Dim shtOrg As Short = 0, datOrg As Date
                                    ' Each pass peels one entry off strWork. The four fields
                                    ' before the value are cut at successive '.' characters, and
                                    ' the value runs to the next ':'. So "0.15.7.4005.3:..." gives
                                    ' bytKub 0, intTab 15, intInd 7, intKub 4005 and strVal "3".
                                    ' The rest after that ':' is kept for the next pass, and text
                                    ' with no ':' left ends the loop.
                                    Do While InStr(strWork, ":") <> 0
                                        Dim strVal As String = strWork
                                        bytKub = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        intTab = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        intInd = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        intKub = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        strVal = Left(strVal, InStr(strVal, ":") - 1)
                                        ' Only date entries matter in this pass. The first one
                                        ' sets datOrg. The second counts months: shtNxt starts at
                                        ' 1 and grows while the second value is later than datOrg
                                        ' plus shtNxt months, so a value two and a half months
                                        ' after datOrg gives 3. That count is appended to aryNext.
                                        ' Later date entries in the same row change nothing,
                                        ' because shtOrg is already past 2.
                                        Select Case intKub \ 1000
                                            Case 0, 1, 3, 4, 8 '' tin, mon, sin, int, rea
                                            Case 6, 7 '' vch, tex
                                            Case 2 '' dat
                                                shtOrg += 1
                                                Select Case shtOrg
                                                    Case 1
                                                        datOrg = strVal
                                                    Case 2
                                                        Dim shtNxt As Short = 1
                                                        Do While strVal > datOrg.AddMonths(shtNxt)
                                                            shtNxt += 1
                                                        Loop
                                                        ReDim Preserve aryNext(shtPtn)
                                                        aryNext(shtPtn) = shtNxt
                                                        shtPtn += 1
                                                End Select
                                        End Select
                                        strWork = Mid(strWork, InStr(strWork, ":") + 1)
                                    Loop
                                End If
                            End If
                            Adorc(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    j = 3
                    strSql = ex.Message
                    Log(j, strSql, EventLogEntryType.Error)
                    H100Upd = False
                    Exit Function
                Finally
                    Rs1.Close(Adorc(0))
                End Try
            Else
                j = 4
                strSql = Rs1.Exception
                Log(j, strSql, EventLogEntryType.Warning)
                H100Upd = False
                Exit Function
            End If
            ' Second pass over the same group. lngTmp keeps the row's int001, which identifies the
            ' row to E000PatDel if the row fails.
            strSql = SQL_SELECT_FROM("t_0010") &
                " WHERE tin000 = " & intTool + 10 &
                " AND int000 = " & lngUID &
                " AND sin002 = " & shtIdx.ToString &
                " ORDER BY int001"
            If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If Rs1.MoveFirst(Adorc(0)) Then
                        Dim bytKub As Byte, intTab As Integer, intInd As Integer, intKub As Integer
                        Do Until Adorc(0).EOF
                            If Not IsDBNull(Adorc(0).Fields("tex011").Value) Then
                                strWork = Adorc(0).Fields("tex011").Value
                                If strWork.Length > 0 Then
                                    Dim lngTmp As Integer = Adorc(0).Fields("int001").Value, shtOrg As Short = 0, bolFnd As Boolean = False, datOrg As Date, datCur As Date
                                    Do While InStr(strWork, ":") <> 0
                                        Dim strVal As String = strWork
                                        bytKub = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        intTab = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        intInd = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        intKub = Left(strVal, InStr(strVal, ".") - 1)
                                        strVal = Mid(strVal, InStr(strVal, ".") + 1)
                                        strVal = Left(strVal, InStr(strVal, ":") - 1)

                                        ' Each entry names a data record. It is looked up in t_
                                        ' plus the padded intTab, under tool plus 10 and the
                                        ' form's UID, with bytKub and intInd as the record keys.
                                        strSql = SQL_SELECT_FROM("t_" & VB6.Format(intTab, "0000")) &
                                            " WHERE tin000 = " & intTool + 10 &
                                            " AND int000 = " & lngUID &
                                            " AND tin001 = " & bytKub &
                                            " AND int001 = " & intInd
                                        If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(1), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                            Try
                                                If Not (Adorc(1).BOF) And Not (Adorc(1).EOF) Then
                                                    Dim strFie As String = Choose(intKub \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intKub Mod 1000, "000")
                                                    If Not IsDBNull(Adorc(1).Fields(strFie).Value) Then
                                                        Select Case intKub \ 1000
                                                            ' A numeric entry matches when the stored value is 0
                                                            ' or when its text equals the entry's value; a text
                                                            ' entry needs an exact match. bolFnd is reset for
                                                            ' each entry, so it always reflects the most
                                                            ' recently tested entry.
                                                            Case 0, 1, 3, 4, 8 '' tin, mon, sin, int, rea
                                                                bolFnd = False
                                                                If Adorc(1).Fields(strFie).Value = 0 Then
                                                                    bolFnd = True
                                                                ElseIf Adorc(1).Fields(strFie).Value.ToString = strVal Then
                                                                    bolFnd = True
                                                                End If
                                                            Case 6, 7 '' vch, tex
                                                                bolFnd = False
                                                                If Adorc(1).Fields(strFie).Value = strVal Then
                                                                    bolFnd = True
                                                                End If
                                                            ' The first date entry keeps the condition's start
                                                            ' in datOrg and moves the record's date back to the
                                                            ' first day of its month; a record dated the 17th
                                                            ' gives the 1st of that month in datCur.
                                                            Case 2 '' dat
                                                                shtOrg = shtOrg + 1
                                                                Select Case shtOrg
                                                                    Case 1
                                                                        datOrg = strVal
                                                                        datCur = Adorc(1).Fields(strFie).Value
                                                                        datCur = datCur.AddDays(1 - datCur.Day)
                                                                    ' The second date entry computes shtNxt as in the
                                                                    ' first pass. shtBfr is then the largest span in
                                                                    ' aryNext that is below shtNxt, or 0 if none is. The
                                                                    ' record's date is moved to the last day of its
                                                                    ' month, and shtLst counts months from datCur until
                                                                    ' that day is reached. The record matches when
                                                                    ' shtBfr < shtLst <= shtNxt: with spans 3 and 6
                                                                    ' collected and shtNxt 6, shtBfr is 3, so only an
                                                                    ' shtLst of 4, 5 or 6 matches.
                                                                    Case 2
                                                                        Dim shtNxt As Short = 1
                                                                        Do While strVal > datOrg.AddMonths(shtNxt)
                                                                            shtNxt += 1
                                                                        Loop
                                                                        Dim shtBfr As Short = 0, shtPos As Short
                                                                        For shtPos = 0 To shtPtn - 1
                                                                            If aryNext(shtPos) < shtNxt Then
                                                                                If aryNext(shtPos) > shtBfr Then
                                                                                    shtBfr = aryNext(shtPos)
                                                                                End If
                                                                            End If
                                                                        Next shtPos
                                                                        Dim datDmy As Date = Adorc(1).Fields(strFie).Value
                                                                        datDmy = datDmy.AddDays(Date.DaysInMonth(datDmy.Year, datDmy.Month) - datDmy.Day)
                                                                        Dim shtLst As Short = 1
                                                                        Do While datDmy > datCur.AddMonths(shtLst)
                                                                            shtLst += 1
                                                                        Loop
                                                                        bolFnd = (shtBfr < shtLst And shtNxt >= shtLst)
                                                                End Select
                                                        End Select
                                                    Else
                                                        ' A null field or a missing record counts as a match
                                                        ' for this entry.
                                                        bolFnd = True
                                                    End If
                                                Else
                                                    bolFnd = True
                                                End If
                                            Catch ex As Exception
                                                i = 5
                                                strSql = ex.Message
                                                Log(i, strSql, EventLogEntryType.Error)
                                                H100Upd = False
                                                Exit Function
                                            Finally
                                                Rs1.Close(Adorc(1))
                                            End Try
                                        Else
                                            i = 6
                                            strSql = Rs1.Exception
                                            Log(i, strSql, EventLogEntryType.Warning)
                                            H100Upd = False
                                            Exit Function
                                        End If
                                        ' While only the first date entry has been read, shtOrg is
                                        ' 1 and a mismatch does not stop the scan, because the
                                        ' date test is only complete at the second date entry.
                                        ' Otherwise, the first mismatch leaves the loop with
                                        ' bolFnd False.
                                        If shtOrg = 1 Then
                                        Else
                                            If Not bolFnd Then
                                                Exit Do
                                            End If
                                        End If
                                        strWork = Mid(strWork, InStr(strWork, ":") + 1)
                                    Loop
                                    ' A row whose last tested entry did not match is passed to
                                    ' E000PatDel with its int001. If that call fails, H100Upd
                                    ' returns False at once.
                                    If Not bolFnd Then
                                        If Not E000PatDel(intTool, 10, lngUID, lngTmp) Then
                                            H100Upd = False
                                            Exit Function
                                        End If
                                    End If

                                End If
                            End If
                            Adorc(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    i = 7
                    strSql = ex.Message
                    Log(i, strSql, EventLogEntryType.Error)
                    H100Upd = False
                    Exit Function
                Finally
                    Rs1.Close(Adorc(0))
                End Try
            Else
                i = 8
                strSql = Rs1.Exception
                Log(i, strSql, EventLogEntryType.Warning)
                H100Upd = False
                Exit Function
            End If
        Next shtIdx
        H100Upd = True

    End Function

    ''' <summary>
    ''' H100Put writes records from an encoded condition string in the format H100Get produces. For
    ''' each "kub.table.record.field.value:" entry it opens table t_ plus the padded table number
    ''' and adds one row. The value goes into the column named by the field code, and the keys are
    ''' set to tool plus 20, the form's UID, bytKub and the record number. strTxt is consumed as the
    ''' loop runs, so afterwards the caller's variable holds only what followed the last ':'.
    ''' </summary>
    Public Function H100Put(ByRef frm As H100F, ByRef strTxt As String) As Boolean

        Dim bln As Boolean = True, j As Integer, k As Integer
        Dim Rs1 = New ADODB_Processing.Recordset
        Dim Adorc(1) As ADODB.Recordset
        Dim bytKub As Byte, intTab As Integer, intInd As Integer, intKub As Integer
        Dim shtTool As Short = frm.intTool, lngUID As Integer = frm.lngUID
        Dim strSql As String, strWrk As String, strFie As String
        Do While InStr(strTxt, ":") <> 0
            Dim strVal As String = strTxt
            bytKub = Left(strVal, InStr(strVal, ".") - 1)
            strVal = Mid(strVal, InStr(strVal, ".") + 1)
            intTab = Left(strVal, InStr(strVal, ".") - 1)
            strVal = Mid(strVal, InStr(strVal, ".") + 1)
            intInd = Left(strVal, InStr(strVal, ".") - 1)
            strVal = Mid(strVal, InStr(strVal, ".") + 1)
            intKub = Left(strVal, InStr(strVal, ".") - 1)
            strVal = Mid(strVal, InStr(strVal, ".") + 1)
            strWrk = Left(strVal, InStr(strVal, ":") - 1)

            '' ①対象データを読み込み
            strSql = SQL_SELECT_FROM("t_" & VB6.Format(intTab, "0000"))
            ' A dynamic cursor with optimistic locking lets the recordset take AddNew and Update;
            ' the SELECT needs no WHERE, because the recordset only receives the new row.
            If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(1), strSql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    If Rs1.AddNew(Adorc(1)) Then
                        ' Values are converted by column type. Numeric types go through Val, so
                        ' "3" gives 3 and non-numeric text gives 0. Text columns take the string
                        ' unchanged, dates go through CDate, and image columns are set to null.
                        strFie = Choose(intKub \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intKub Mod 1000, "000")
                        Select Case Left(strFie, 3)
                            Case "int", "sin", "mon", "rea", "tin"
                                Adorc(1).Fields(strFie).Value = Val(strWrk)
                            Case "vch", "tex"
                                Adorc(1).Fields(strFie).Value = strWrk
                            Case "dat"
                                Adorc(1).Fields(strFie).Value = CDate(strWrk)
                            Case "ima"
                                Adorc(1).Fields(strFie).Value = DBNull.Value
                        End Select
                        Adorc(1).Fields("tin000").Value = shtTool + 20
                        Adorc(1).Fields("int000").Value = lngUID
                        Adorc(1).Fields("tin001").Value = bytKub
                        Adorc(1).Fields("int001").Value = intInd

                        ' A failed Update is logged, the pending row is cancelled, and False is
                        ' returned; rows written for earlier entries stay in the table.
                        If Rs1.Update(Adorc(1)) Then
                        Else
                            j = 1
                            strSql = Rs1.Exception
                            Log(j, strSql, EventLogEntryType.Warning)
                            Rs1.CancelUpdate(Adorc(1))
                            H100Put = False
                            Exit Function
                        End If
                    Else
                        j = 2
                        strSql = Rs1.Exception
                        Log(j, strSql, EventLogEntryType.Warning)
                        H100Put = False
                        Exit Function
                    End If
                Catch ex As Exception
                    j = 3
                    strSql = ex.Message
                    Log(j, strSql, EventLogEntryType.Error)
                    H100Put = False
                    Exit Function
                Finally
                    Rs1.Close(Adorc(1))
                End Try
            Else
                j = 4
                strSql = Rs1.Exception
                Log(j, strSql, EventLogEntryType.Warning)
                H100Put = False
                Exit Function
            End If
            strTxt = Mid(strTxt, InStr(strTxt, ":") + 1)
        Loop

        H100Put = True
    End Function

    ''' <summary>
    ''' H100KouDat copies the t_0032 rows with bytKub 0 and int001 2 and 3 from tool plus 10 to tool
    ''' plus 20 for the form's UID. Adorc(1) holds the whole table, opened for writing. For each
    ''' record number the source row is read, every field is copied by name into a new row, and only
    ''' tin000 is changed, so int000, tin001 and int001 carry over from the source. A missing source
    ''' row is skipped. Log numbers 1 to 6 mark the failing step.
    ''' </summary>
    Public Function H100KouDat(ByRef frm As H100F) As Boolean

        Dim bln As Boolean = True, i As Short, j As Integer, k As Integer
        Dim Rs1 = New ADODB_Processing.Recordset
        Dim Adorc(1) As ADODB.Recordset
        Dim strSql As String
        Dim bytKub As Byte = 0, intTab As Integer = 32, lngRec As Integer = 2010
        strSql = SQL_SELECT_FROM("t_" & VB6.Format(intTab, "0000"))
        If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(1), strSql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                For i = 2 To 3
                    '' ②データを更新
                    strSql = SQL_SELECT_FROM("t_" & VB6.Format(intTab, "0000")) &
                        " WHERE tin000 = " & frm.intTool + 10 &
                        " AND int000 = " & frm.lngUID &
                        " AND tin001 = " & bytKub &
                        " AND int001 = " & i.ToString
                    If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If Not (Adorc(0).BOF) And Not (Adorc(0).EOF) Then
                                Dim strFie As String = Choose(lngRec \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngRec Mod 1000, "000")
                                If Rs1.AddNew(Adorc(1)) Then
                                    ' Fields are matched by name, which works because both
                                    ' recordsets come from the same table. The copy includes
                                    ' tin000, which the next line overwrites.
                                    For Each obj As Object In Adorc(0).Fields
                                        Adorc(1).Fields(obj.Name).Value = Adorc(0).Fields(obj.Name).Value
                                    Next obj
                                    Adorc(1).Fields("tin000").Value = frm.intTool + 20
                                    If Rs1.Update(Adorc(1)) Then
                                    Else
                                        j = 1
                                        strSql = Rs1.Exception
                                        Log(j, strSql, EventLogEntryType.Warning)
                                        Rs1.CancelUpdate(Adorc(1))
                                        H100KouDat = False
                                        Exit Function
                                    End If
                                Else
                                    j = 2
                                    strSql = Rs1.Exception
                                    Log(j, strSql, EventLogEntryType.Warning)
                                    H100KouDat = False
                                    Exit Function
                                End If
                            End If
                        Catch ex As Exception
                            j = 3
                            strSql = ex.Message
                            Log(j, strSql, EventLogEntryType.Error)
                            H100KouDat = False
                            Exit Function
                        Finally
                            Rs1.Close(Adorc(0))
                        End Try
                    Else
                        j = 4
                        strSql = Rs1.Exception
                        Log(j, strSql, EventLogEntryType.Warning)
                        H100KouDat = False
                        Exit Function
                    End If
                Next i
            Catch ex As Exception
                j = 5
                strSql = ex.Message
                Log(j, strSql, EventLogEntryType.Error)
                H100KouDat = False
                Exit Function
            Finally
                Rs1.Close(Adorc(1))
            End Try
        Else
            j = 6
            strSql = Rs1.Exception
            Log(j, strSql, EventLogEntryType.Warning)
            H100KouDat = False
            Exit Function
        End If

        H100KouDat = True

    End Function

    ''' <summary>
    ''' H100KouAdd makes sure t_0032 has rows with int001 2 and 3 for tool plus 20, the form's UID
    ''' and bytKub 0, adding any that are missing; an existing row is left as it is. A new row gets
    ''' its keys and a starting value for field code 2010. That code maps to dat010, so the date
    ''' column starts as null; numeric or text codes would start at 0 or an empty string.
    ''' </summary>
    Public Function H100KouAdd(ByRef frm As H100F) As Boolean

        Dim bln As Boolean = True, i As Short, j As Integer, k As Integer
        Dim Rs1 = New ADODB_Processing.Recordset
        Dim Adorc(1) As ADODB.Recordset
        Dim strSql As String
        Dim bytKub As Byte = 0, intTab As Integer = 32, lngRec As Integer = 2010
        For i = 2 To 3
            '' ②データを更新
            strSql = SQL_SELECT_FROM("t_" & VB6.Format(intTab, "0000")) &
                " WHERE tin000 = " & frm.intTool + 20 &
                " AND int000 = " & frm.lngUID &
                " AND tin001 = " & bytKub &
                " AND int001 = " & i.ToString
            If Rs1.Open(My.Settings.ADODB_ConnectionClass, Adorc(0), strSql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    ' Empty Then: a row that is already present needs nothing, and only the Else
                    ' adds one.
                    If Not (Adorc(0).BOF) And Not (Adorc(0).EOF) Then
                    Else
                        If Rs1.AddNew(Adorc(0)) Then
                            Dim strFie As String = Choose(lngRec \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngRec Mod 1000, "000")
                            Select Case Left(strFie, 3)
                                Case "int", "sin", "mon", "rea", "tin"
                                    Adorc(0).Fields(strFie).Value = 0
                                Case "vch", "tex"
                                    Adorc(0).Fields(strFie).Value = ""
                                Case "dat"
                                    Adorc(0).Fields(strFie).Value = DBNull.Value
                                Case "ima"
                                    Adorc(0).Fields(strFie).Value = DBNull.Value
                            End Select
                            Adorc(0).Fields("tin000").Value = frm.intTool + 20
                            Adorc(0).Fields("int000").Value = frm.lngUID
                            Adorc(0).Fields("tin001").Value = bytKub
                            Adorc(0).Fields("int001").Value = i
                            If Rs1.Update(Adorc(0)) Then
                            Else
                                j = 1
                                strSql = Rs1.Exception
                                Log(j, strSql, EventLogEntryType.Warning)
                                Rs1.CancelUpdate(Adorc(0))
                                H100KouAdd = False
                                Exit Function
                            End If
                        Else
                            j = 2
                            strSql = Rs1.Exception
                            Log(j, strSql, EventLogEntryType.Warning)
                            H100KouAdd = False
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                    j = 3
                    strSql = ex.Message
                    Log(j, strSql, EventLogEntryType.Error)
                    H100KouAdd = False
                    Exit Function
                Finally
                    Rs1.Close(Adorc(0))
                End Try
            Else
                j = 4
                strSql = Rs1.Exception
                Log(j, strSql, EventLogEntryType.Warning)
                H100KouAdd = False
                Exit Function
            End If
        Next i

        H100KouAdd = True

    End Function

    ''' <summary>
    ''' H100KouCon copies the date-picker values for t_0032, bytKub 0, records 2 and 3 and field
    ''' 2010 from the H100F form onto the matching controls of an E100F form. A control is found on
    ''' its tab page by strCon followed by its control array index, for example "imdate5" for entry
    ''' 5. Only a checked source picker is copied: the target gets Checked True, the same Value and
    ''' a Wareki call. An unchecked source leaves the target unchanged, and other control kinds are
    ''' ignored.
    ''' </summary>
    Public Function H100KouCon(ByRef frmH100 As H100F, ByRef frmE100 As E100F) As Boolean

        Dim load100 As New Control_Parameter
        Dim bytKub As Byte = 0
        Dim bolChk As Boolean
        Dim datVal As Date
        Dim shtTab As Short, shtInd As Short, shtIdx As Short
        Dim intTab As Integer = 32, lngRec As Integer, lngFie As Integer = 2010
        For lngRec = 2 To 3
            For shtIdx = 0 To frmH100.ControlArray_Count - 1
                frmH100.ControlArray_Get(shtIdx, load100)
                '' ②データを転送
                If bytKub = load100.bytKub And intTab = load100.lngTbl And lngRec = load100.lngRec And lngFie = load100.lngFie Then
                    shtTab = load100.intTab
                    Select Case load100.strCon
                        Case "imdate"
                            ' The named control must exist on that page and be a DateTimePicker;
                            ' otherwise an exception is raised here.
                            With CType(frmH100.TabControl2.TabPages.Item(shtTab).Controls(load100.strCon & shtIdx), DateTimePicker)
                                bolChk = .Checked
                                datVal = .Value
                            End With
                            If bolChk Then
                                For shtInd = 0 To frmE100.ControlArray_Count - 1
                                    ' load100 is reused for the E100F entries. The outer loop
                                    ' refills it from H100F on each pass, and shtTab from here on
                                    ' refers to the E100F page.
                                    frmE100.ControlArray_Get(shtInd, load100)
                                    '' ③データを転送
                                    If bytKub = load100.bytKub And intTab = load100.lngTbl And lngRec = load100.lngRec And lngFie = load100.lngFie Then
                                        shtTab = load100.intTab
                                        Select Case load100.strCon
                                            Case "imdate"
                                                With CType(frmE100.TabControl2.TabPages.Item(shtTab).Controls(load100.strCon & shtInd), DateTimePicker)
                                                    .Checked = bolChk
                                                    .Value = datVal
                                                End With
                                                Wareki(frmE100, CType(frmE100.TabControl2.TabPages.Item(shtTab).Controls(load100.strCon & shtInd), DateTimePicker))
                                            Case Else
                                        End Select
                                    End If
                                Next shtInd
                            End If
                        Case Else
                    End Select
                End If
            Next shtIdx
        Next lngRec

        ' The result is always True; when no entry on either form matches, nothing is copied.
        H100KouCon = True

    End Function

End Module
