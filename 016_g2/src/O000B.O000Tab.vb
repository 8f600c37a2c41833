' Loads an Excel workbook's sheet names into a form's tab control, and handles the save-or-discard
' step when the template form closes. O000Tab opens the workbook through late-bound Excel COM. It
' reuses the form's first tab page for sheet one and builds a new tab page, with a framer control
' inside a panel, for each further sheet. It also records one parameter entry per tab through the
' form's TabPageArray methods. O000Fun asks whether to save, runs a chain of O000 key and data
' calls in which each step runs only if the previous one returned True, and releases locks on the
' way out.
Partial Module O000B

    ''' <summary>
    ''' Returns True when the workbook was opened, its tabs were built and cleanup ran without an
    ''' exception escaping, and False when the outer Catch ran.
    ''' </summary>
    Public Function O000Tab(ByRef frm As Object) As Boolean
        Dim blnRet As Boolean
        Dim strFile As String = ""
        Dim app As Object = Nothing
        Dim oBooks As Object = Nothing
        Dim bookIn As Object = Nothing
        Dim B1 As ModuB.TabPage_Parameter
        Dim s As Short
        Dim TP_Count As Short = 0

        ' The file name comes from the form. J000F gives UID-MID.xls (lngUID 12 and lngMID 5 give
        ' 12-5.xls), and O000F gives UID-0.xls. Any other form name leaves strFile empty.
        Select Case frm.Name
            Case "J000F"
                '明細情報
                strFile = frm.lngUID.ToString & "-" & frm.lngMID.ToString & ".xls"
            Case "O000F"
                'テンプレート
                strFile = frm.lngUID.ToString & "-0.xls"
        End Select

        Try
            If app Is Nothing Then
                app = CreateObject("Excel.Application")
            End If
            oBooks = app.Workbooks
            ' The workbook is read from the temp folder under Manufacturer and the product name.
            ' If Open throws, control goes to the outer Catch and the method returns False.
            bookIn = oBooks.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & _
                My.Application.Info.ProductName & "\" & strFile)
            If bookIn IsNot Nothing Then

                ' Excel worksheets are numbered from 1, so s runs 1 to Count, while TP_Count is
                ' the zero-based tab index.
                For s = 1 To bookIn.Worksheets.Count

                    ' TP_Count is 0 only on the first pass. So only sheet 1 reuses the existing
                    ' page 0 and its AxFramer0/Panel0 pair instead of creating new ones.
                    If (s = 1 And TP_Count = 0) Then
                        frm.TabControl2.TabPages(TP_Count).Text = bookIn.Worksheets(s).Name

                        frm.TabControl2.TabPages(TP_Count).ContextMenuStrip = N100F.P08
                        frm.TabControl2.TabPages(TP_Count).AutoScroll = False
                        frm.TabControl2.TabPages(TP_Count).AutoScrollPosition = New System.Drawing.Point(0, 0)

                        frm.AxFramer0.Location = New System.Drawing.Point(0, 0)
                        frm.Panel0.Location = New System.Drawing.Point(0, 0)
                        frm.AxFramer0.Parent = frm.Panel0

                    Else

                        ' Each later sheet gets its own page, framer and panel, named with the tab
                        ' index. For example, the third sheet gives Sheet2, AxFramer2 and Panel2,
                        ' which matches the index passed to TabPageArray_Set.
                        Dim tp As New TabPage
                        tp.Name = "Sheet" & TP_Count
                        tp.Text = bookIn.Worksheets(s).Name
                        tp.Padding = New Padding(3)

                        tp.UseVisualStyleBackColor = True
                        tp.ContextMenuStrip = N100F.P08
                        tp.AutoScroll = False
                        tp.AutoScrollPosition = New System.Drawing.Point(0, 0)
                        frm.TabControl2.TabPages.Add(tp)
                        ' New pages are wired to the same form mouse handlers.
                        AddHandler tp.MouseDown, AddressOf frm.Tabcontrol_MouseDown
                        AddHandler tp.MouseMove, AddressOf frm.Tabcontrol_MouseMove
                        AddHandler tp.MouseUp, AddressOf frm.Tabcontrol_MouseUp

                        Dim W1 As New AxDSOFramer.AxFramerControl
                        tp.Controls.Add(W1)
                        W1.EndInit()
                        W1.Name = "AxFramer" & TP_Count
                        W1.Location = New System.Drawing.Point(0, 0)
                        W1.Visible = True

                        Dim P1 As New Panel
                        tp.Controls.Add(P1)
                        P1.Name = "Panel" & TP_Count
                        P1.Location = New System.Drawing.Point(0, 0)
                        P1.Visible = True

                        ' The new framer is nested in its panel, the same layout the first page
                        ' gets from AxFramer0 inside Panel0.
                        W1.Parent = P1

                    End If

                    '配列登録
                    B1.intTool = frm.intTool
                    B1.lngUID = frm.lngUID
                    ' intSheet is zero-based, so sheet s = 1 is stored as 0.
                    B1.intSheet = s - 1
                    B1.strFile = strFile
                    frm.TabPageArray_Set(TP_Count, B1)
                    TP_Count += 1
                    ' TabPageArray_ReDim is called after the increment, so it receives 1, 2, 3 and
                    ' so on as each tab is registered.
                    frm.TabPageArray_ReDim(TP_Count)
                Next s

            End If

            ' Cleanup goes book, then Workbooks, then application, each in its own Try. A failing
            ' step is logged with its own code (1 to 3) and still reaches MRComObject, and the
            ' later steps still run. Close(False) discards any changes to the workbook.
            If bookIn IsNot Nothing Then
                Try
                    bookIn.Close(False)
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(bookIn)
                End Try
            End If
            If oBooks IsNot Nothing Then
                Try
                    oBooks.Close()
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(oBooks)
                End Try
            End If
            If app IsNot Nothing Then
                Try
                    app.Quit()
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(app)
                End Try
            End If
        Catch ex As Exception
            ' On any failure, the same cleanup runs with errors ignored and the method returns
            ' False. Tab pages already added stay on the form.
            Log(4, ex.Message, EventLogEntryType.Error)
            If bookIn IsNot Nothing Then
                Try
                    bookIn.Close(False)
                Catch
                End Try
                MRComObject(bookIn)
            End If
            If oBooks IsNot Nothing Then MRComObject(oBooks)
            If app IsNot Nothing Then
                Try
                    app.Quit()
                Catch
                End Try
                MRComObject(app)
            End If
            blnRet = False
            GoTo Ehandle
        End Try
        ' True is also returned when Open gives Nothing and no tabs are built.
        blnRet = True
Ehandle:
        O000Tab = blnRet
    End Function

#Region "終了処理(O000F)"
    ''' <summary>
    ''' 終了処理(O000F)
    ''' </summary>
    Public Function O000Fun(ByRef frm As O000F) As Boolean
        ' blnCancel becomes the return value. It is True after Cancel or after a save that did not
        ' complete.
        Dim blnSave As Boolean
        Dim blnCancel As Boolean
        Dim cData As New Common.Data

        ' When there are unsaved changes, the user chooses Yes, No or Cancel. The answer is kept
        ' in My.Settings.Q000F_Action before branching.
        If frm.intChange = True Then
            '変更有り
            My.Settings.Q000F_Action = MessageBox.Show(frm.Text & _
                " を 保存しますか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

            Select Case My.Settings.Q000F_Action
                Case DialogResult.Cancel
                    'キャンセル
                    blnCancel = True

                Case DialogResult.Yes
                    '変更を保存
                    Select Case frm.intMode
                        ' In these modes, the T000F dialog is shown first. The save chain runs
                        ' only if that dialog leaves intCancel at 0.
                        Case MODE.MODE_NEW, MODE.MODE_UPD, MODE.MODE_ADDSAKI
                            'モード(新規),(更新),(追加先)

                            PBar(-1, 9, frm.Text & " 保存中")
                            PBar(4, 0, "")

                            Dim tmpA As New T000F
                            T000B.T000Sho(tmpA, 1, 1, frm.intTool, frm.lngUID, Nothing)

                            If tmpA.intCancel = 0 Then
                                ' The steps are PutKey, DelKey, Del(0), Put and Del(30), and each
                                ' runs only when the one before returned True. O000PutMas and
                                ' blnSave follow only if all five succeed. Only a PutKey failure
                                ' shows the warning.
                                If O000PutKey(frm, 30, 0) Then
                                    If O000DelKey(frm, 30, 0, -1) Then
                                        PBar(4, 0, "")
                                        If O000Del(frm, 0) Then
                                            PBar(4, 0, "")
                                            If O000Put(frm, 30, 0) Then
                                                If O000Del(frm, 30) Then
                                                    O000PutMas(frm)
                                                    blnSave = True
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    Beep()
                                    MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄを保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                            End If
                            tmpA = Nothing
                            PBar(4, 0, "")
                            PBar(1, 0, "")

                        ' Reference and exceed modes run the same chain without the T000F dialog.
                        Case MODE.MODE_REF, MODE.MODE_EXCEED
                            'モード(参照),(制限)
                            PBar(-1, 4, frm.Text & " 保存中")
                            PBar(4, 0, "")

                            If O000PutKey(frm, 30, 0) Then
                                If O000DelKey(frm, 30, 0, -1) Then
                                    PBar(4, 0, "")
                                    If O000Del(frm, 0) Then
                                        PBar(4, 0, "")
                                        If O000Put(frm, 30, 0) Then
                                            If O000Del(frm, 30) Then
                                                O000PutMas(frm)
                                                blnSave = True
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                Beep()
                                MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄを保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If

                            ' The t_1010 lock for intTool and lngUID is released whether or not
                            ' the save finished. A failure is only logged as a warning.
                            If cData.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", frm.intTool, frm.lngUID) Then
                            Else
                                Log(1, cData.Exception, EventLogEntryType.Warning)
                            End If

                            PBar(4, 0, "")
                            PBar(1, 0, "")
                    End Select

                    ' A dismissed T000F dialog, a broken chain or a mode not listed above leaves
                    ' blnSave False, so the method reports cancel.
                    If blnSave Then
                        frm.intCancel = 0
                    Else
                        blnCancel = True
                    End If

                ' Leaving without saving releases locks and removes the working data without
                ' writing. The key-0 release runs only for new, update and add-destination modes.
                Case DialogResult.No
                    '保存しない

                    '終了中
                    PBar(-1, 4, frm.Text & " 終了中")
                    PBar(4, 0, "")

                    '共用ﾛｯｸ解除
                    Select Case frm.intMode
                        Case MODE.MODE_NEW, MODE.MODE_UPD, MODE.MODE_ADDSAKI
                            'モード(新規),(更新),(追加先)
                            O000DelKey(frm, 0, 0, -1)

                        Case MODE.MODE_EXCEED
                            'モード(制限)
                    End Select
                    PBar(4, 0, "")

                    'テンプレートの専用ロックを解除
                    O000DelKey(frm, 30, 0, -1)
                    PBar(4, 0, "")

                    ' Removes the data stored under 30.
                    O000Del(frm, 30)

                    If cData.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", frm.intTool, frm.lngUID) Then
                    Else
                        Log(2, cData.Exception, EventLogEntryType.Warning)
                    End If

                    PBar(4, 0, "")
                    PBar(1, 0, "")
            End Select
        Else
            '変更なし

            '終了中
            PBar(-1, 4, frm.Text & " 終了中")
            ' With no changes, the same releases as the No branch run, and the method returns
            ' False.
            PBar(4, 0, "")

            '共用ﾛｯｸ解除
            Select Case frm.intMode
                Case MODE.MODE_NEW, MODE.MODE_UPD, MODE.MODE_ADDSAKI
                    'モード(新規),(更新),(追加先)
                    O000DelKey(frm, 0, 0, -1)

                Case MODE.MODE_EXCEED
                    'モード(制限)
            End Select
            PBar(4, 0, "")

            'テンプレートの専用ロックを解除
            O000DelKey(frm, 30, 0, -1)
            PBar(4, 0, "")

            O000Del(frm, 30)

            If cData.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", frm.intTool, frm.lngUID) Then
            Else
                Log(3, cData.Exception, EventLogEntryType.Warning)
            End If

            PBar(4, 0, "")
            PBar(1, 0, "")
        End If

        ' True tells the caller that the close was cancelled or the save failed.
        Return blnCancel
    End Function
#End Region

End Module
