' Finishes work on an E400F form and loads the Excel template that goes with it. E400Fun follows
' the form's intCancel and intChange flags. It either saves or only clears the work area, handling
' every item selected in the owner's active ListView. E400Fun returns True when the caller should
' not go on, because a step failed or the user backed out. E400Get reads two rows of t_0011 for
' the form's tool, user and item IDs, loads data through E000GetSub and E000GetDat, then writes
' the second row's binary column to an .xls file under the temp folder. Both depend on frm.lngMID,
' which E400Fun sets from each selected item before every helper call.
Partial Module E400B
    ''' <summary>
    ''' Returns False when every step of the chosen path succeeded. Returns True when a step failed,
    ''' the user chose Cancel, gave no name, or declined to discard changes. It is never set True on
    ''' success, so the default False stands. Each later stage runs only while blnAns is True, so
    ''' the first failure skips all later stages.
    ''' </summary>
    Public Function E400Fun(ByRef frm As E400F) As Boolean
        Dim blnAns As Boolean

        Dim intTab As Short = frm.frm.VSIT(0).SelectedIndex
        ' The ListView is found by naming convention on the owner's active tab. For SelectedIndex
        ' 2 it is ListView2 inside Panel2 of SplitContainer2. Every loop below works on the items
        ' selected there.
        Dim objSSR As ListView = CType(CType(frm.frm.TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString), SplitContainer).Panel2.Controls("ListView" & intTab.ToString), ListView)

        ' LoadArray is module-wide state used by the E000 helpers. It is emptied here and again
        ' before the store and second delete passes, so rows from an earlier pass are not carried
        ' over.
        ReDim LoadArray(0)
        Dim strOwner As String = ""

        ' intCancel 0 takes the normal finishing path; any other value takes the cancel branch at
        ' the end.
        If frm.intCancel = 0 Then '開く項目選択画面
            ' intChange -1 marks pending changes, which take the full save path; otherwise only
            ' the (20, 20) work area is deleted.
            If frm.intChange = -1 Then
                Call PBar(-1, 2, frm.Text & " 保存中")
                Call PBar(4)

                ' When intChk is -1 the user must choose. Yes asks for a new name and sets intChk
                ' to 2. No saves under the current name. Cancel leaves blnAns False, so nothing is
                ' saved and True is returned. A zero-length name from InputBox ends the same way
                ' as Cancel.
                If frm.intChk = -1 Then
                    Call Beep()
                    My.Settings.Q000F_Action = MessageBox.Show( _
                    "このテンプレートはエクセル変換されています。名前を付けて保存しますか。", "確認", _
                    MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Select Case My.Settings.Q000F_Action
                        Case DialogResult.Cancel
                        Case DialogResult.Yes
                            frm.strNam = Microsoft.VisualBasic.InputBox("新しい名称を入力してください。", _
                            "名前をつけて保存", frm.Text)

                            If Len(frm.strNam) > 0 Then
                                frm.intChk = 2
                                blnAns = True
                            End If
                        Case DialogResult.No
                            blnAns = True
                    End Select
                Else
                    blnAns = True
                End If
                If blnAns = True Then
                    ' Excel shutdown and the E900TmpUpd pass run only when the form is hidden;
                    ' when it is visible both are skipped and blnAns stays True.
                    If frm.Visible = False Then
#Region "エクセル関連終了処理"
                        ' Each Excel step has its own Try, so a failure is logged with its own
                        ' code (1 to 5) and the remaining steps still run.
                        If Not frm.tBooksExcel Is Nothing Then
                            Try
                                frm.tBooksExcel.Application.DisplayAlerts = False
                            Catch ex As Exception
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                        If Not frm.tAppExcel Is Nothing Then
                            Try
                                ' The active workbook is flagged as saved and then saved before
                                ' tBookExcel is closed with False below.
                                CType(frm.tAppExcel.ActiveWorkbook, Excel._Workbook).Saved = True
                                CType(frm.tAppExcel.ActiveWorkbook, Excel._Workbook).Save()
                            Catch ex As Exception
                                Call Log(2, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                        If Not frm.tBookExcel Is Nothing Then
                            Try
                                ' The MRComObject call sits in Finally, so the reference is
                                ' released even when Close throws.
                                frm.tBookExcel.Close(False)
                            Catch ex As Exception
                                Call Log(3, ex.Message, EventLogEntryType.Error)
                            Finally
                                Call MRComObject(frm.tBookExcel)
                            End Try
                        End If
                        If Not frm.tBooksExcel Is Nothing Then
                            Try
                                frm.tBooksExcel.Close()
                            Catch ex As Exception
                                Call Log(4, ex.Message, EventLogEntryType.Error)
                            Finally
                                Call MRComObject(frm.tBooksExcel)
                            End Try
                        End If
                        ' Buttons and template objects are removed before Quit, and
                        ' MRComID(frm.intID) runs in Finally whether or not Quit succeeded.
                        If Not frm.tAppExcel Is Nothing Then
                            Try
                                Call E900.E900DelBtn(frm)
                                Call Template_Close_Object(frm.tAppExcel)
                                frm.tAppExcel.Quit()
                                frm.tAppExcel = Nothing
                            Catch ex As Exception
                                Call Log(5, ex.Message, EventLogEntryType.Error)
                            Finally
                                Call MRComID(frm.intID)
                            End Try
                        End If
#End Region
                        ' Each selected item resets blnAns to False and only a successful
                        ' E900TmpUpd sets it back, so the loop ends False on the first failure.
                        ' With no item selected, blnAns keeps its earlier True.
                        For Each itmX As ListViewItem In objSSR.Items
                            If itmX.Selected = True Then
                                blnAns = False
                                ' Mid(…, 2) drops the first character of the item name and
                                ' converts the rest to the ID, so a name like K42 gives lngMID 42.
                                ' The helpers receive frm, so lngMID is set before each call.
                                frm.lngMID = Mid(itmX.Name, 2)

                                If E900TmpUpd(frm) = True Then
                                    blnAns = True
                                Else
                                    Call MessageBox.Show( _
                                    "エクセル編集ファイルを更新できませんでした。", "確認", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If

                If blnAns = True Then
                    ' OpenForms is walked late-bound, so TableAdapter_Update is resolved at run
                    ' time on each open E310F or E410F. The first False stops the loop and the
                    ' rest of the save.
                    For Each frmX As Object In My.Application.OpenForms
                        If frmX.Name = "E310F" Or frmX.Name = "E410F" Then
                            If frmX.TableAdapter_Update = True Then
                            Else
                                blnAns = False
                                Exit For
                            End If
                        End If
                    Next
                End If

                If blnAns = True Then
                    blnAns = False

                    ' The connection is closed and then reopened; both calls must succeed for the
                    ' work-area passes to run.
                    If S000Cls() = True Then
                        If S000Opn(Nothing) = True Then
                            blnAns = True
                        End If
                    End If
                End If

                If blnAns = True Then
                    For Each itmX As ListViewItem In objSSR.Items
                        If itmX.Selected = True Then
                            blnAns = False
                            frm.lngMID = Mid(itmX.Name, 2)

                            ' Order per save: delete at (20, 10), store with E000PutSub and
                            ' E000PutDat at (20, 10), then delete at (20, 20). Each pass covers
                            ' all selected items before the next starts.
                            If E000DelDat(frm, 20, 10) = True Then
                                blnAns = True
                            Else
                                Call MessageBox.Show( _
                                "作業領域を削除できませんでした。", "確認", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Exit For
                            End If
                        End If
                    Next
                End If

                If blnAns = True Then
                    ReDim LoadArray(0)

                    For Each itmX As ListViewItem In objSSR.Items
                        If itmX.Selected = True Then
                            blnAns = False
                            frm.lngMID = Mid(itmX.Name, 2)

                            If E000PutSub(frm, 20, 10) = True Then
                                ' strOwner is passed by reference; if it comes back holding text,
                                ' it becomes the owner window's caption.
                                If E000PutDat(frm, 20, 10, strOwner) = True Then
                                    blnAns = True
                                Else
                                    Call MessageBox.Show( _
                                    "項目データを保存できません。", "確認", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                    Exit For
                                End If
                            Else
                                Call MessageBox.Show( _
                                "作業領域へ保存できませんでした。", "確認", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Exit For
                            End If
                        End If
                    Next
                End If

                If blnAns = True Then
                    ReDim LoadArray(0)

                    For Each itmX As ListViewItem In objSSR.Items
                        If itmX.Selected = True Then
                            blnAns = False
                            frm.lngMID = Mid(itmX.Name, 2)

                            If E000DelDat(frm, 20, 20) = True Then
                                blnAns = True
                            Else
                                Call MessageBox.Show( _
                                "作業領域を削除できませんでした。", "確認", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                Exit For
                            End If
                        End If
                    Next
                End If

                ' The progress calls run whatever the outcome, so the bar is closed after a
                ' failure too.
                Call PBar(4)
                Call PBar(1)

                ' On success the owner is flagged with intChange -1; on failure True is returned.
                If blnAns = True Then
                    If strOwner <> Nothing Then
                        frm.frm.Text = strOwner
                    End If

                    frm.frm.intChange = -1
                Else
                    E400Fun = True
                End If
            Else
                ' Without pending changes only the (20, 20) work area is deleted; success sets
                ' intCancel to -1.
                Call PBar(-1, 2, " 終了中")
                Call PBar(4)

                For Each itmX As ListViewItem In objSSR.Items
                    If itmX.Selected = True Then
                        blnAns = False
                        frm.lngMID = Mid(itmX.Name, 2)

                        If E000DelDat(frm, 20, 20) = True Then
                            blnAns = True
                        Else
                            Call MessageBox.Show( _
                            "作業領域を削除できませんでした。", "確認", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Exit For
                        End If
                    End If
                Next

                Call PBar(4)
                Call PBar(1)

                If blnAns = True Then
                    frm.intCancel = -1
                Else
                    E400Fun = True
                End If
            End If
        Else
            ' With pending changes the user must confirm the discard. Button2 makes No the
            ' default, and No returns True without deleting anything.
            If frm.intChange = -1 Then
                My.Settings.Q000F_Action = MessageBox.Show( _
                "キャンセルすると変更内容は保存されません。よろしいですか。", "確認", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, _
                MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case DialogResult.Yes
                        Call PBar(-1, 2, " 終了中")
                        Call PBar(4)

                        For Each itmX As ListViewItem In objSSR.Items
                            If itmX.Selected = True Then
                                blnAns = False
                                frm.lngMID = Mid(itmX.Name, 2)

                                If E000DelDat(frm, 20, 20) = True Then
                                    blnAns = True
                                Else
                                    Call MessageBox.Show( _
                                    "作業領域を削除できませんでした。", "確認", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                    Exit For
                                End If
                            End If
                        Next

                        Call PBar(4)
                        Call PBar(1)

                        If blnAns = True Then
                        Else
                            E400Fun = True
                        End If
                    Case DialogResult.No
                        E400Fun = True
                End Select
            Else
                ' Cancelling with no pending changes deletes the (20, 20) work area without
                ' asking.
                Call PBar(-1, 2, " 終了中")
                Call PBar(4)

                For Each itmX As ListViewItem In objSSR.Items
                    If itmX.Selected = True Then
                        blnAns = False
                        frm.lngMID = Mid(itmX.Name, 2)

                        If E000DelDat(frm, 20, 20) = True Then
                            blnAns = True
                        Else
                            Call MessageBox.Show( _
                            "作業領域を削除できませんでした。", "確認", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Exit For
                        End If
                    End If
                Next

                Call PBar(4)
                Call PBar(1)

                If blnAns = True Then
                Else
                    E400Fun = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns True only after the template file is written; every failure returns False with a
    ''' message in strException. frm is late-bound, so intTool, lngUID, lngMID and strFile must
    ''' exist on the object passed. intTab, byt010 and lng010 go on to E000GetSub.
    ''' </summary>
    Public Function E400Get(ByRef frm As Object, ByRef intTab As Short, _
    ByRef byt010 As Byte, ByRef lng010 As Integer, ByRef lng011 As Integer, _
    ByRef strCap As String, ByRef strException As String) As Boolean
        Dim rstRecerd As New ADODB_Processing.Recordset
        Dim blnAns As Boolean
        Dim shtTool As Short
        Dim lngMID As Integer
        Dim lngUID As Integer
        Dim stmStreamX As ADODB.Stream
        Dim rstRecead(1) As ADODB.Recordset
        Dim strFNam As String
        Dim strSQL As String

        shtTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        ' The tool code is offset by 10 for this lookup and by 20 for the file lookup. For
        ' example, intTool 3 gives tin000 13 here and 23 below, with the same user and item IDs.
        strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & shtTool + 10 & _
        " AND int000 = " & lngUID & _
        " AND int001 = " & lngMID
        ' A failed open logs code 4 and returns False. Otherwise the outer Finally closes the
        ' first recordset on every exit, including the Returns inside.
        If rstRecerd.Open(My.Settings.ADODB_ConnectionClass, rstRecead(0), strSQL) = True Then
            Try
                ' If a row for the +10 code exists, E000GetSub is called with 10 as its first
                ' code. If not, 0 is used and lng010 is set to -1 after the data loads, so the
                ' caller can tell the cases apart. Both cases call E000GetDat with (10, 20).
                If rstRecead(0).BOF = False And _
                rstRecead(0).EOF = False Then
                    If E000GetSub(frm, 10, 20, intTab, byt010, lng010) = True Then
                        If E000GetDat(frm, 10, 20) = True Then
                            blnAns = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                Else
                    If E000GetSub(frm, 0, 20, intTab, byt010, lng010) = True Then
                        If E000GetDat(frm, 10, 20) = True Then
                            lng010 = -1

                            blnAns = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                End If

                If blnAns = True Then
                    strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & shtTool + 20 & _
                    " AND int000 = " & lngUID & _
                    " AND int001 = " & lngMID
                    If rstRecerd.Open(My.Settings.ADODB_ConnectionClass, rstRecead(1), strSQL) = True Then
                        Try
                            If rstRecead(1).BOF = False And _
                            rstRecead(1).EOF = False Then
                                ' Example: caption Sales with int000 5 and int001 12 becomes
                                ' Sales-5-12.xls, if ValidFileName leaves the caption unchanged.
                                strFNam = ValidFileName(strCap) & "-" & _
                                rstRecead(1).Fields("int000").Value.ToString & "-" & _
                                rstRecead(1).Fields("int001").Value.ToString & _
                                ".xls"

                                ' The binary column ima010 is written to a binary stream and saved
                                ' in the temp folder under Manufacturer\ProductName.
                                ' adSaveCreateOverWrite replaces an older file of the same name.
                                stmStreamX = New ADODB.Stream
                                With stmStreamX
                                    .Type = ADODB.StreamTypeEnum.adTypeBinary
                                    .Open()

                                    .Write(rstRecead(1).Fields("ima010").Value)
                                    .SaveToFile(IO.Path.GetTempPath & Manufacturer & "\" & _
                                    My.Application.Info.ProductName & "\" & strFNam, _
                                    ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                    .Close()
                                End With
                                stmStreamX = Nothing

                                ' Only the file name, not its folder, is stored in strFile.
                                frm.strFile = strFNam

                                Return True
                            Else
                                strException = "テンプレートがありません。"
                                Return False
                            End If
                        Catch ex As Exception
                            Call Log(1, ex.Message, EventLogEntryType.Error)

                            strException = ex.Message
                            Return False
                        Finally
                            ' The stream is closed here only if an exception left it open; the
                            ' second recordset is closed on every exit.
                            If Not stmStreamX Is Nothing AndAlso stmStreamX.State = ADODB.ObjectStateEnum.adStateOpen Then
                                stmStreamX.Close()
                            End If
                            rstRecerd.Close(rstRecead(1))
                        End Try
                    Else
                        Call Log(2, rstRecerd.Exception, EventLogEntryType.Warning)

                        strException = rstRecerd.Exception & " テンプレートがありません。"
                        Return False
                    End If
                End If
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)

                strException = ex.Message
                Return False
            Finally
                rstRecerd.Close(rstRecead(0))
            End Try
        Else
            Call Log(4, rstRecerd.Exception, EventLogEntryType.Warning)

            strException = rstRecerd.Exception & " ファイルが不正です。"
            Return False
        End If
    End Function
End Module
