' Rebuilds the first list view of a form from database rows while keeping the user's selection
' across the reload. Header rows come from one of two tables, chosen by the form's name. For each
' header row, a matching s_0001 record is looked up, plus a sub-kind record for kinds 1 and 2 and
' option rows for every kind but 0, and one ListViewItem is built with a fixed column order. Each
' recordset opened is closed in a Finally block, and failures are logged under distinct numbers
' without stopping the loop.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility

Partial Module O000B

    ''' <summary>
    ''' frm is late bound and must expose ListView(0), Name, intTool and lngUID, plus lngMID for
    ''' J000F; bytToID (default 30) is added to frm.intTool to form the tin000 filter, and it is
    ''' never reassigned.
    ''' </summary>
    Public Sub O000Set(ByRef frm As Object, Optional ByRef bytToID As Byte = 30)

        Dim rsWork As New ADODB_Processing.Recordset
        ' Slot 0 holds the header rows, slot 1 the matching s_0001 record, and slot 2 is reused in
        ' turn for the sub-kind query and the option query, so the outer two stay open while it is
        ' used.
        Dim rsTmp(2) As ADODB.Recordset
        Dim strSQL As String = G_STR_EMP
        Dim bytTIN As Byte
        Dim intBLK As Integer
        Dim intROU As Integer
        Dim intCNT As Integer
        ' intPNC starts at 0 and numbers the item keys T1, T2 and so on; it advances only when the
        ' s_0001 lookup opens.
        Dim intSRN As Short
        Dim intPNC As Short
        Dim intCOL As Short
        Dim strCMD As String
        Dim lngSRN As Integer
        Dim strKEY As String
        Dim lvwItem As ListViewItem
        Dim lvwKEY As String = G_STR_EMP
        Dim intITM() As Integer
        Dim lvwMAP As ListView
        Dim strERR As String

        'キーの記録
        lvwMAP = frm.ListView(0)
        ' Only the first selected item is recorded.
        For Each lvwItem In lvwMAP.Items
            If lvwItem.Selected Then
                lvwKEY = lvwItem.Name
                Exit For
            End If
        Next lvwItem
        '現状のアイテムをクリア
        lvwMAP.Items.Clear()

        'クエリー
        Select Case frm.Name
            Case "J000F" '終了関連
                ' The filter is tin000 = intTool + bytToID, so intTool 2 with the default 30 gives
                ' 32.
                strSQL = SQL_SELECT_FROM("t_0012") & _
                    " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                    " AND int000 = " & CStr(frm.lngUID) & _
                    " AND int001 = " & CStr(frm.lngMID) & _
                    " ORDER BY int002"
                intCOL = 1
            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1012") & _
                    " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                    " AND int000 = " & CStr(frm.lngUID) & _
                    " ORDER BY int001"
                intCOL = 0
        End Select

        'レコード表示
        With rsWork
            ' Open returns a Boolean; on False the helper's Exception text is logged as warning 8
            ' and the list stays empty.
            If .Open(My.Settings.ADODB_ConnectionClass, rsTmp(0), strSQL, _
                    ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    ' An empty result makes MoveFirst return False, so no items are added.
                    If .MoveFirst(rsTmp(0)) Then
                        Do Until rsTmp(0).EOF
                            'フレックス枠レコード
                            bytTIN = rsTmp(0).Fields("tin010").Value
                            intBLK = rsTmp(0).Fields("int010").Value
                            intROU = rsTmp(0).Fields("int011").Value
                            intCNT = rsTmp(0).Fields("int012").Value
                            strSQL = SQL_SELECT_FROM("s_0001") & _
                                " WHERE tin000 = " & bytTIN & _
                                " AND int000 = " & intBLK & _
                                " AND int001 = " & intROU & _
                                " AND int002 = " & intCNT
                            ' Inside the With block, this .Open is rsWork again, writing into slot
                            ' 1.
                            If .Open(My.Settings.ADODB_ConnectionClass, rsTmp(1), strSQL, _
                                    ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    'キー(項目番号)と表示
                                    intPNC = intPNC + 1
                                    strKEY = "T" & VB6.Format(intPNC)
                                    ' BOF and EOF both False means a matching record exists; when
                                    ' none is found, the label gets the "(項目無し)" marker.
                                    If (rsTmp(1).BOF = False) And (rsTmp(1).EOF = False) Then
                                        strCMD = rsTmp(0).Fields("vch010").Value
                                    Else
                                        strCMD = rsTmp(0).Fields("vch010").Value & "(項目無し)"
                                    End If
                                    lvwItem = New ListViewItem
                                    ' The next subitem is sin010, an underscore and the ordering
                                    ' column right-aligned to four characters, so sin010 3 with
                                    ' order 7 gives "3_   7"; values over four digits keep only
                                    ' their last four.
                                    With lvwItem
                                        .Name = strKEY
                                        .Text = strCMD
                                        'インデックス
                                        .SubItems.Add _
                                            (CStr(rsTmp(0).Fields("sin010").Value) & "_" & _
                                                Right("    " & CStr(rsTmp(0).Fields("int" & VB6.Format(intCOL + 1, "000")).Value), 4))
                                        '種別:最初のサブ種別も追加
                                        intSRN = rsTmp(0).Fields("sin000").Value
                                        ' strCMD is reused here to build the kind column text.
                                        strCMD = Kind_Get(intSRN)
                                        ' Only kinds 1 and 2 do extra work; the other listed cases
                                        ' and any unlisted value leave the kind text unchanged.
                                        Select Case intSRN
                                            Case -1
                                            Case 0
                                            Case 1, 2
                                                ' For the same block and routine, the row with
                                                ' int002 = -1 holds the sub-kind name, which is
                                                ' appended after an underscore.
                                                strSQL = SQL_SELECT_FROM("s_0001") & _
                                                    " WHERE tin000 = " & bytTIN & _
                                                    " AND int000 = " & intBLK & _
                                                    " AND int001 = " & intROU & _
                                                    " AND int002 = -1"
                                                If rsWork.Open(My.Settings.ADODB_ConnectionClass, rsTmp(2), strSQL, _
                                                        ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        If (rsTmp(2).BOF = False) And (rsTmp(2).EOF = False) Then
                                                            strCMD = strCMD & "_" & rsTmp(2).Fields("vch010").Value
                                                        End If
                                                    Catch exc As Exception
                                                        ' Log numbers 1 to 8 identify the failing step;
                                                        ' caught exceptions are logged as errors and failed
                                                        ' opens as warnings.
                                                        lngSRN = 1
                                                        strERR = exc.Message
                                                        Log(lngSRN, strERR, EventLogEntryType.Error)
                                                    Finally
                                                        ' Slot 2 is closed even after an exception, so the
                                                        ' option query below can reopen it.
                                                        rsWork.Close(rsTmp(2))
                                                    End Try
                                                Else
                                                    lngSRN = 2
                                                    strERR = rsWork.Exception
                                                    Log(lngSRN, strERR, EventLogEntryType.Warning)
                                                End If
                                            Case 3
                                            Case 10 To 19
                                            Case 100 To 105
                                            Case 200 To 205
                                        End Select
                                        .SubItems.Add(strCMD)
                                        '項目
                                        If (rsTmp(1).BOF = False) And (rsTmp(1).EOF = False) Then
                                            ' The item column comes from vch020 of the s_0001
                                            ' record via Control_Get, and it is left blank when
                                            ' there is no record.
                                            strCMD = Control_Get(rsTmp(1).Fields("vch020").Value)
                                        Else
                                            strCMD = G_STR_EMP
                                        End If
                                        .SubItems.Add(strCMD)
                                        ' int013 is right-aligned to four characters in the same
                                        ' way as the index column.
                                        .SubItems.Add(Right("    " & CStr(rsTmp(0).Fields("int013").Value), 4))
                                        '見出し
                                        If (rsTmp(1).BOF = False) And (rsTmp(1).EOF = False) Then
                                            ' The heading column shows the s_0001 name only when
                                            ' it differs from the header's label; an identical
                                            ' name leaves it blank.
                                            If rsTmp(0).Fields("vch010").Value <> rsTmp(1).Fields("vch010").Value Then
                                                strCMD = rsTmp(1).Fields("vch010").Value
                                            Else
                                                strCMD = G_STR_EMP
                                            End If
                                        Else
                                            strCMD = "項目無し"
                                        End If
                                        .SubItems.Add(strCMD)
                                        'オプション
                                        Select Case intSRN
                                            Case 0
                                                .SubItems.Add(G_STR_EMP)
                                                .SubItems.Add(G_STR_EMP)
                                                .SubItems.Add(G_STR_EMP)
                                                .SubItems.Add(G_STR_EMP)
                                            Case Else
                                                ' ReDim resets slots 0 to 4 to zero for each item,
                                                ' so options never carry over from the previous row;
                                                ' slot 0 is unused.
                                                ReDim intITM(4)
                                                Select Case frm.Name
                                                    Case "J000F" '終了関連
                                                        strSQL = SQL_SELECT_FROM("t_0013") & _
                                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                            " AND int001 = " & CStr(frm.lngMID) & _
                                                            " AND int002 = " & CStr(rsTmp(0).Fields("int002").Value) & _
                                                            " ORDER BY int003"
                                                    Case "O000F"
                                                        strSQL = SQL_SELECT_FROM("t_1013") & _
                                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                            " AND int001 = " & CStr(rsTmp(0).Fields("int001").Value) & _
                                                            " ORDER BY int002"
                                                End Select
                                                If rsWork.Open(My.Settings.ADODB_ConnectionClass, rsTmp(2), strSQL, _
                                                        ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        If rsWork.MoveFirst(rsTmp(2)) Then
                                                            Do Until rsTmp(2).EOF
                                                                ' The column read here (int003 for J000F, int002 for
                                                                ' O000F) is also the ORDER BY column, so once a
                                                                ' value above 5 appears, every later row is larger
                                                                ' and reading stops. Values 1 to 4 fill their slots,
                                                                ' a later duplicate overwrites an earlier one, and 0
                                                                ' or 5 are skipped.
                                                                Select Case rsTmp(2).Fields("int" & VB6.Format(intCOL + 2, "000")).Value
                                                                    Case 1
                                                                        intITM(1) = rsTmp(2).Fields("int010").Value
                                                                    Case 2
                                                                        intITM(2) = rsTmp(2).Fields("int010").Value
                                                                    Case 3
                                                                        intITM(3) = rsTmp(2).Fields("int010").Value
                                                                    Case 4
                                                                        intITM(4) = rsTmp(2).Fields("int010").Value
                                                                    Case Is > 5
                                                                        Exit Do
                                                                End Select
                                                                rsTmp(2).MoveNext()
                                                            Loop
                                                        End If
                                                    Catch exc As Exception
                                                        lngSRN = 3
                                                        strERR = exc.Message
                                                        Log(lngSRN, strERR, EventLogEntryType.Error)
                                                    Finally
                                                        rsWork.Close(rsTmp(2))
                                                    End Try
                                                Else
                                                    lngSRN = 4
                                                    strERR = rsWork.Exception
                                                    Log(lngSRN, strERR, EventLogEntryType.Warning)
                                                End If
                                                ' Choose maps 0 to "下向き" and 1 to "右向き"; any other
                                                ' value puts its index out of range, so Choose
                                                ' returns Nothing.
                                                .SubItems.Add(Choose(intITM(1) + 1, "下向き", "右向き"))
                                                .SubItems.Add(intITM(2))
                                                .SubItems.Add(intITM(3))
                                                .SubItems.Add(intITM(4))
                                        End Select
                                        '所属
                                        .SubItems.Add(CStr(rsTmp(0).Fields("int" & VB6.Format(intCOL + 1, "000")).Value))
                                        '内部データ:ブロック
                                        .SubItems.Add(bytTIN)
                                        .SubItems.Add(intBLK)
                                        '内部データ:ルーチン
                                        .SubItems.Add(intROU)
                                        '内部データ:項目
                                        .SubItems.Add(intCNT)
                                        ' Concatenation binds looser than addition, so bytTIN 2
                                        ' gives the image key "r3".
                                        .ImageKey = "r" & bytTIN + 1
                                        ' The item is added only after all its columns are built;
                                        ' an exception partway through skips it and is logged as
                                        ' 5.
                                        lvwMAP.Items.Add(lvwItem)
                                    End With
                                Catch exc As Exception
                                    lngSRN = 5
                                    strERR = exc.Message
                                    Log(lngSRN, strERR, EventLogEntryType.Error)
                                Finally
                                    ' Slot 1 is closed before moving on, so the next header row
                                    ' can reopen it.
                                    .Close(rsTmp(1))
                                End Try
                            Else
                                lngSRN = 6
                                strERR = .Exception
                                Log(lngSRN, strERR, EventLogEntryType.Warning)
                            End If
                            ' MoveNext sits outside the lookup's If, so a failed s_0001 open skips
                            ' that header row and the loop still advances.
                            rsTmp(0).MoveNext()
                        Loop
                    End If
                Catch exc As Exception
                    lngSRN = 7
                    strERR = exc.Message
                    Log(lngSRN, strERR, EventLogEntryType.Error)
                Finally
                    ' Slot 0 is closed whether the loop finished or threw.
                    .Close(rsTmp(0))
                End Try
            Else
                lngSRN = 8
                strERR = .Exception
                Log(lngSRN, strERR, EventLogEntryType.Warning)
            End If
        End With

        '選択キーを選択
        If Len(lvwKEY) > 0 Then
            ' Keys are regenerated by position, so this reselects the item at the same position,
            ' which need not hold the same record if the rows changed; any other selected item is
            ' cleared.
            For Each lvwItem In lvwMAP.Items
                If lvwKEY = lvwItem.Name Then
                    lvwItem.Selected = True
                Else
                    If lvwItem.Selected Then lvwItem.Selected = False
                End If
            Next lvwItem
        End If

    End Sub

End Module
