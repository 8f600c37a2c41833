' Copies rows from the first list view of a T100F form into its detail list view, or removes rows
' from that detail list, and keeps the database tables in step with the list. The owning form's
' name picks the table pair: J000F uses t_0012 with child records in t_0013, and O000F uses t_1012
' with t_1013. Each copied row becomes one parent record, then one child record per value that
' T100New puts in lngP, and the list item is added only after the parent update succeeds. Keys
' come from counters kept on the form. Sub-item 10 of each detail item stores the key that the
' delete path uses to find both records.
Imports Microsoft.VisualBasic.Compatibility

Partial Module T100B

    ''' <summary>
    ''' intMode 0 copies only the selected source rows and 1 copies all of them. Mode 2 deletes only
    ''' the selected detail rows and 3 deletes all of them. Any other value changes nothing except
    ''' intChange.
    ''' </summary>
    Public Sub T100Mei(ByRef frm As T100F, ByRef intMode As Short)
        Dim cComm As New ADODB_Processing.Command
        Dim cRec As New ADODB_Processing.Recordset
        Select Case intMode
            Case 0, 1 'プラス、上にプラス
                ' For an owning form name other than J000F or O000F, the query text stays empty.
                Dim strSOURCE_SEARCH As String = ""
                Select Case frm.frm.Name
                    Case "J000F" : strSOURCE_SEARCH = SQL_SELECT_FROM("t_0012")
                    Case "O000F" : strSOURCE_SEARCH = SQL_SELECT_FROM("t_1012")
                End Select
                '======================================================================
                Dim ADODB_rec(1) As ADODB.Recordset
                '=====================TREE=====MEISAI==================================
                If cRec.Open(My.Settings.ADODB_ConnectionClass, ADODB_rec(0), strSOURCE_SEARCH, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    ' The parent recordset stays open for the whole copy. It is closed in the
                    ' matching Finally, after the child recordset's own Finally has run.
                    Try
                        Select Case frm.frm.Name
                            Case "J000F" : strSOURCE_SEARCH = SQL_SELECT_FROM("t_0013")
                            Case "O000F" : strSOURCE_SEARCH = SQL_SELECT_FROM("t_1013")
                        End Select
                        ' The second recordset receives the child records. If it fails to open,
                        ' code 6 is logged, no rows are copied, and the parent recordset is still
                        ' closed.
                        If cRec.Open(My.Settings.ADODB_ConnectionClass, ADODB_rec(1), strSOURCE_SEARCH, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                ' tvw is the form's first ListView and is the source of the rows.
                                ' lsv is the detail list that receives them.
                                Dim tvw As ListView = frm.ListView.Item(0)
                                Dim lsv As ListView = frm.ListView.Item(1)
                                Dim intX As Short = lsv.Items.Count
                                Dim shtZ As Short = 0
                                '===============鍵の最大値ｚ================
                                For Each itmX As ListViewItem In lsv.Items
                                    ' shtZ becomes the highest number found after the first
                                    ' character of any detail item name. For example, names A3 and
                                    ' B7 give 7, so the next copied row from a source item named
                                    ' C… is named C8. A name whose tail is not a number throws,
                                    ' which stops the rest of the copy through the Catch that logs
                                    ' code 5.
                                    If shtZ < CShort(Mid(itmX.Name, 2)) Then shtZ = CShort(Mid(itmX.Name, 2))
                                Next itmX
                                For Each itm As ListViewItem In tvw.Items
                                    ' In mode 1 every source row is taken, selected or not.
                                    If itm.Selected Or intMode = 1 Then '対象行のみ
                                        intX += 1
                                        shtZ += 1
                                        ' The new name keeps the first character of the source
                                        ' name and takes the next number, so names stay distinct
                                        ' even when texts repeat. An empty format gives the plain
                                        ' number, so 8 becomes "8".
                                        Dim strItmName As String = Left(itm.Name, 1) & VB6.Format(shtZ, "")
                                        Dim strItmText As String = itm.Text
                                        '='=========テキスト！！================================================
                                        If lsv.Items.Count = 0 Then
                                        Else
                                            ' The text must be unique in the detail list, and the
                                            ' search includes sub-items. If the plain text is
                                            ' already found, a counter is appended from 1 upward
                                            ' until there is no match. For example, with "Box" and
                                            ' "Box1" present, the new text is "Box2".
                                            If lsv.FindItemWithText(strItmText, True, 0, False) Is Nothing Then
                                            Else
                                                Dim j As Integer = 1
                                                strItmText = itm.Text & CStr(j)
                                                ' Setting j to -1 is the exit signal. j stays
                                                ' positive while each candidate text still collides.
                                                Do While j > 0
                                                    If lsv.FindItemWithText(strItmText, True, 0, False) Is Nothing Then
                                                        j = -1
                                                    Else
                                                        j += 1
                                                        strItmText = itm.Text & CStr(j)
                                                    End If
                                                Loop
                                            End If
                                        End If
                                        '=========テキスト！！================================================
                                        Dim itmM As New ListViewItem
                                        itmM.Name = strItmName
                                        itmM.Text = strItmText
                                        '======================================================================
                                        Dim strMei(14) As String
                                        '@11 VISIBLE//@12 LEV//@13 SEQ//@14 LINE

                                        Dim shtKIND_ID As Short = Kind_Put(itm.SubItems(2).Text)
                                        ' The kind ID comes from the kind name in sub-item 2
                                        ' through Kind_Put. Sub-item 3 holds the level name, and
                                        ' sub-items 11 to 14 hold visible mode, level, sequence
                                        ' and line.
                                        strMei(2) = itm.SubItems(2).Text '種別名
                                        strMei(3) = itm.SubItems(3).Text '階層名

                                        ' These implicit conversions from sub-item text throw on
                                        ' text that is not numeric. That ends the remaining copy
                                        ' through the Catch that logs code 5.
                                        Dim bytVISIBLE As Byte = itm.SubItems(11).Text '表示モード
                                        Dim intLEV As Integer = itm.SubItems(12).Text '階層
                                        Dim intSEQ As Integer = itm.SubItems(13).Text '連番
                                        Dim intLINE As Integer = itm.SubItems(14).Text 'ライン

                                        'DO-----ADDNEW-----UPDATE-------

                                        If frm.frm.ImText(11).tag = -1 AndAlso (shtKIND_ID = 0 And intLEV <> 10) Then
                                            shtKIND_ID = -1
                                            strMei(2) = Kind_Get(shtKIND_ID)
                                        End If
                                        ' If AddNew fails, code 4 is logged and this row is
                                        ' skipped; no list item is added for it.
                                        If cRec.AddNew(ADODB_rec(0)) Then
                                            ' tin000 (intTool + 40) and int000 (the user ID) scope
                                            ' the record. The delete path builds the same
                                            ' conditions.
                                            ADODB_rec(0).Fields("tin000").Value = frm.frm.intTool + 40
                                            ADODB_rec(0).Fields("int000").Value = frm.frm.lngUID
                                            Select Case frm.frm.Name
                                                Case "J000F"
                                                    ADODB_rec(0).Fields("int001").Value = frm.frm.lngMID
                                                    ' The form's counters are raised before the value is
                                                    ' written and are not lowered if the update later
                                                    ' fails. Key numbers can therefore have gaps, but a
                                                    ' counter never hands out the same value twice.
                                                    frm.t_0012_int002_Count += 1
                                                    ADODB_rec(0).Fields("int002").Value = frm.t_0012_int002_Count 'AutoNumKey
                                                Case "O000F"
                                                    frm.t_1012_int001_Count += 1
                                                    ADODB_rec(0).Fields("int001").Value = frm.t_1012_int001_Count 'AutoNumKey
                                            End Select
                                            ADODB_rec(0).Fields("sin000").Value = shtKIND_ID '種別ID
                                            ADODB_rec(0).Fields("int005").Value = True
                                            ADODB_rec(0).Fields("tin010").Value = bytVISIBLE
                                            ADODB_rec(0).Fields("int010").Value = intLEV
                                            ADODB_rec(0).Fields("int011").Value = intSEQ '連番
                                            ADODB_rec(0).Fields("int012").Value = intLINE '行番号
                                            Select Case frm.frm.Name
                                                Case "J000F"
                                                    ' Each table has its own int013 counter. After the
                                                    ' update, its value is shown padded in sub-item 4.
                                                    frm.t_0012_int013_Count += 1
                                                    ADODB_rec(0).Fields("int013").Value = frm.t_0012_int013_Count 'AutoNumKey
                                                Case "O000F"
                                                    frm.t_1012_int013_Count += 1
                                                    ADODB_rec(0).Fields("int013").Value = frm.t_1012_int013_Count 'AutoNumKey
                                            End Select
                                            ADODB_rec(0).Fields("vch010").Value = strItmText
                                            ' A new record starts with zero size, line style and
                                            ' position, the fixed value 16 in int022 and int023,
                                            ' and font settings taken from S100F_Font_Control.
                                            ADODB_rec(0).Fields("sin010").Value = 0 'PX W
                                            ADODB_rec(0).Fields("sin011").Value = 0 'PX H
                                            ADODB_rec(0).Fields("tin020").Value = 0 'LineStyle
                                            ADODB_rec(0).Fields("sin020").Value = My.Settings.S100F_Font_Control.Bold 'Font.Bold
                                            ADODB_rec(0).Fields("sin021").Value = My.Settings.S100F_Font_Control.Italic 'Font.Italic
                                            ADODB_rec(0).Fields("vch022").Value = My.Settings.S100F_Font_Control.Name 'Font.Name
                                            ADODB_rec(0).Fields("sin023").Value = My.Settings.S100F_Font_Control.Size 'Font.Size
                                            ADODB_rec(0).Fields("int020").Value = 0 'X
                                            ADODB_rec(0).Fields("int021").Value = 0 'Y
                                            ADODB_rec(0).Fields("int022").Value = 16
                                            ADODB_rec(0).Fields("int023").Value = 16
                                            ' Child records are written only after the parent
                                            ' record is saved, so every child copies the counter
                                            ' value just stored on its parent.
                                            If cRec.Update(ADODB_rec(0)) Then

                                                ' lngP starts with a single element at index 0,
                                                ' which is never read. The loops below start at
                                                ' index 1, so if T100New leaves lngP at this length,
                                                ' no child records are made and the kind columns
                                                ' stay empty.
                                                Dim lngP(0) As Integer

                                                ' The Boolean result of T100New is not acted on;
                                                ' only the contents of lngP are used.
                                                If T100New(bytVISIBLE, intLEV, intSEQ, intLINE, lngP, shtKIND_ID, "", "") Then
                                                End If

                                                ' Each value from index 1 upward becomes one child
                                                ' record, with its index as the sequence number. For
                                                ' example, an lngP of length 4 gives children 1, 2
                                                ' and 3.
                                                For intYX As Integer = 1 To lngP.Count - 1
                                                    If IsDBNull(lngP(intYX)) = False And Len(lngP(intYX)) > 0 Then
                                                        If cRec.AddNew(ADODB_rec(1)) Then
                                                            ADODB_rec(1).Fields("tin000").Value = frm.frm.intTool + 40
                                                            ADODB_rec(1).Fields("int000").Value = frm.frm.lngUID
                                                            '@@@@@@@@@簡易JOIN@@@@@@@@@@@@@@@@@@@@@@
                                                            Select Case frm.frm.Name
                                                                Case "J000F"
                                                                    ADODB_rec(1).Fields("int001").Value = frm.frm.lngMID
                                                                    ADODB_rec(1).Fields("int002").Value = frm.t_0012_int002_Count
                                                                    ' For J000F a child is joined to its parent by
                                                                    ' int001 (the MID) and int002, with the sequence in
                                                                    ' int003. For O000F the join is by int001 alone, so
                                                                    ' the sequence moves to int002.
                                                                    ADODB_rec(1).Fields("int003").Value = intYX 'AutoNumKey
                                                                Case "O000F"
                                                                    ADODB_rec(1).Fields("int001").Value = frm.t_1012_int001_Count
                                                                    ADODB_rec(1).Fields("int002").Value = intYX 'AutoNumKey
                                                            End Select
                                                            Dim int010 As Integer = lngP(intYX)
                                                            ADODB_rec(1).Fields("int010").Value = int010
                                                            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                                                            If cRec.Update(ADODB_rec(1)) Then 'A.1
                                                            Else
                                                                ' A failed child update is logged as code 1 and
                                                                ' cancelled. The parent record and the new list item
                                                                ' are still kept.
                                                                Log(1, cRec.Exception, EventLogEntryType.Warning)
                                                                cRec.CancelUpdate(ADODB_rec(1))
                                                            End If
                                                        Else
                                                            ' A failed child AddNew is logged as code 2, and the
                                                            ' loop moves on to the next value.
                                                            Log(2, cRec.Exception, EventLogEntryType.Warning)
                                                        End If
                                                    End If
                                                Next intYX
                                                '######################################################################
                                                Select Case frm.frm.Name
                                                    Case "J000F"
                                                        ' Prefixing four spaces and keeping the right four
                                                        ' characters right-aligns the number to width 4. A
                                                        ' count of 7 gives "   7", and numbers over four
                                                        ' digits lose their leading digits, so 12345 gives
                                                        ' "2345".
                                                        strMei(4) = Microsoft.VisualBasic.Right("    " & frm.t_0012_int013_Count, 4)
                                                    Case "O000F"
                                                        strMei(4) = Microsoft.VisualBasic.Right("    " & frm.t_1012_int013_Count, 4)
                                                End Select
                                                strMei(5) = ""
                                                ' Kind 0 shows blank columns 6 to 9. Any other kind
                                                ' shows the first four values from lngP.
                                                Select Case shtKIND_ID
                                                    Case 0
                                                        strMei(6) = ""
                                                        strMei(7) = ""
                                                        strMei(8) = ""
                                                        strMei(9) = ""
                                                    Case Else
                                                        For intYX As Integer = 1 To lngP.Count - 1
                                                            Dim int010 As Integer = lngP(intYX)
                                                            Select Case intYX
                                                                Case 1
                                                                    ' Choose is 1-based, so the value 0 shows 下向き and 1
                                                                    ' shows 右向き. Any other value gives Nothing.
                                                                    strMei(6) = Choose(int010 + 1, "下向き", "右向き")
                                                                Case 2
                                                                    strMei(7) = int010.ToString
                                                                Case 3
                                                                    strMei(8) = int010.ToString
                                                                Case 4
                                                                    strMei(9) = int010.ToString
                                                                Case Else
                                                                    ' Values past the fourth are stored as child records
                                                                    ' but are not shown.
                                                                    Exit For
                                                            End Select
                                                        Next intYX
                                                End Select
                                                '######################################################################
                                                '######################################################################
                                            Else
                                                ' A failed parent update is logged as code 3 and
                                                ' cancelled. Continue For then skips the display
                                                ' steps, so no list item is added.
                                                Log(3, cRec.Exception, EventLogEntryType.Warning)
                                                cRec.CancelUpdate(ADODB_rec(0))
                                                Continue For
                                            End If
                                        Else
                                            Log(4, cRec.Exception, EventLogEntryType.Warning)
                                            Continue For
                                        End If
                                        Select Case frm.frm.Name
                                            Case "J000F"
                                                ' Sub-item 1 shows the record key padded to width 4.
                                                ' Sub-item 10 holds the same key unpadded, and the
                                                ' delete path reads it with Val.
                                                strMei(1) = Microsoft.VisualBasic.Right("    " & frm.t_0012_int002_Count, 4)
                                            Case "O000F"
                                                strMei(1) = Microsoft.VisualBasic.Right("    " & frm.t_1012_int001_Count, 4)
                                        End Select
                                        Select Case frm.frm.Name
                                            Case "J000F"
                                                strMei(10) = frm.t_0012_int002_Count.ToString
                                            Case "O000F"
                                                strMei(10) = frm.t_1012_int001_Count.ToString
                                        End Select
                                        strMei(11) = bytVISIBLE.ToString
                                        strMei(12) = intLEV.ToString
                                        strMei(13) = intSEQ.ToString
                                        strMei(14) = intLINE.ToString

                                        ' Index 0 of strMei is never filled. Adding indexes 1 to
                                        ' 14 in order makes sub-item n equal strMei(n), because
                                        ' sub-item 0 is the item text itself.
                                        For intX2 As Integer = 1 To 14
                                            itmM.SubItems.Add(strMei(intX2))
                                        Next intX2
                                        ' The image key is the visible mode plus one, so mode 0
                                        ' gives "r1".
                                        itmM.ImageKey = "r" & CStr(bytVISIBLE + 1)
                                        lsv.Items.Add(itmM)
                                    End If
                                Next itm
                            Catch ee As Exception
                                ' An exception anywhere in the copy loop ends the copy for the
                                ' remaining rows. Rows already added stay in both the list and the
                                ' tables.
                                Log(5, ee.Message, EventLogEntryType.Error)
                            Finally
                                cRec.Close(ADODB_rec(1))
                            End Try
                        Else
                            Log(6, cRec.Exception, EventLogEntryType.Warning)
                        End If
                    Catch e As Exception
                        Log(7, e.Message, EventLogEntryType.Error)
                    Finally
                        cRec.Close(ADODB_rec(0))
                    End Try
                Else
                    Log(8, cRec.Exception, EventLogEntryType.Warning)
                End If
            Case 2, 3
                Dim lsv As ListView = frm.ListView.Item(1)
                Dim shtX As Short
                ' shtX starts at 0, so the loop runs at least once. Each pass sets shtX to -1,
                ' scans from the top, removes the first matching item and restarts, because
                ' removing from Items while enumerating would break the For Each. A pass with no
                ' match leaves -1 and ends the loop. In mode 3, three items take four passes.
                Do Until shtX = -1
                    shtX = -1
                    For Each itm As ListViewItem In lsv.Items
                        If itm.Selected Or intMode = 3 Then
                            shtX = itm.Index
                            cComm.CommandType = ADODB.CommandTypeEnum.adCmdText
                            '======================================================================
                            Select Case frm.frm.Name
                                Case "J000F"
                                    ' The key is read from sub-item 10 with Val, so text that is
                                    ' not numeric yields 0. The statement is built from numeric
                                    ' values only.
                                    cComm.CommandText = "DELETE FROM t_0012 WHERE tin000 = " & CStr(frm.frm.intTool + 40) & " AND int000 = " & CStr(frm.frm.lngUID) & " AND int001 = " & CStr(frm.frm.lngMID) & " AND int002 = " & CStr(Val(itm.SubItems(10).Text))
                                Case "O000F"
                                    cComm.CommandText = "DELETE FROM t_1012 WHERE tin000 = " & CStr(frm.frm.intTool + 40) & " AND int000 = " & CStr(frm.frm.lngUID) & " AND int001 = " & CStr(Val(itm.SubItems(10).Text))
                            End Select
                            If cComm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                            Else
                                ' If the parent delete fails, code 9 is logged, but the child
                                ' delete and the removal of the list item still go ahead.
                                Log(9, cComm.Exception, EventLogEntryType.Warning)
                            End If

                            cComm.CommandType = ADODB.CommandTypeEnum.adCmdText
                            Select Case frm.frm.Name
                                Case "J000F"
                                    ' Children are matched by the same key conditions as the
                                    ' parent, so every child of that parent is deleted in one
                                    ' statement.
                                    cComm.CommandText = "DELETE FROM t_0013 WHERE tin000 = " & CStr(frm.frm.intTool + 40) & " AND int000 = " & CStr(frm.frm.lngUID) & " AND int001 = " & CStr(frm.frm.lngMID) & " AND int002 = " & CStr(Val(itm.SubItems(10).Text))
                                Case "O000F"
                                    cComm.CommandText = "DELETE FROM t_1013 WHERE tin000 = " & CStr(frm.frm.intTool + 40) & " AND int000 = " & CStr(frm.frm.lngUID) & " AND int001 = " & CStr(Val(itm.SubItems(10).Text))
                            End Select

                            If cComm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                            Else
                                Log(10, cComm.Exception, EventLogEntryType.Warning)
                            End If
                            ' The item leaves the list even if one or both deletes failed.
                            lsv.Items.RemoveAt(shtX)
                            Exit For
                        End If
                    Next itm
                Loop
        End Select

        ' intChange is set to -1 on every call, whatever the mode and whether anything changed.
        frm.intChange = -1
    End Sub


End Module
