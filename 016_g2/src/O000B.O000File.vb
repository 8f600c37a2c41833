' Lets the user pick an Excel workbook as a new template, runs it through a hidden Excel instance,
' stores its bytes in the database and rebuilds the form's tabs from it. Control runs through
' these steps in order: the file dialog, the path and extension checks, closing the form's framer
' controls, and a copy into the per-product temp folder. Excel then unhides and selects each sheet
' and saves, and the result is copied to frm.strFile, written into the t_1011 row and followed by
' T100Upd and the tab rebuild. The temp folder and frm carry state between steps, so the copy to
' frm.strFile must come before the stream load. Failures are logged or shown and return False, and
' the outer Finally releases the Excel application and workbook collection on every exit.
Partial Module O000B
    Function O000File(ByRef frm As O000F) As Boolean
        Dim objXLSMAP As Object = Nothing 'xls
        Dim objXLSMAPBooks As Object = Nothing 'xls
        Dim objXLSMAPBook As Object = Nothing 'xls
        ' t is reused three ways: as the framer loop index, as a tab index for label removal, and
        ' as the remembered selected tab. rsA(0) is the recordset slot that rs.Open fills and that
        ' later reads and writes go through.
        Dim rs As New g2.ADODB_Processing.Recordset, t As Int16, j As Integer, w As Int16, s As Int16
        Dim rsA(0) As ADODB.Recordset
        Dim TmpItem_Parameter As ModuB.TmpItem_Parameter = New ModuB.TmpItem_Parameter
        Dim Resp As String = ""
        Dim strE As String
        Dim strF As String
        Dim strSQL As String
        Dim stm As ADODB.Stream
        Try
            ' Excel is started before the dialog opens, so even a cancelled pick passes through
            ' the outer Finally that closes and quits it.
            objXLSMAP = CreateObject("Excel.Application")
            objXLSMAPBooks = objXLSMAP.Workbooks

            With N100F.OpenFileDialog1
                .Title = "テンプレートファイル"
                .DefaultExt = "xls"
                .FileName = ""
                ' Only Excel 12 or later gets the .xlsx filter, matching the later branch that
                ' saves .xlsx input under an .xls name.
                If Excel_Version >= 12 Then
                    .Filter = "エクセル (*.xls;*.xlsx)|*.xls;*.xlsx"
                Else
                    .Filter = "エクセル (*.xls)|*.xls"
                End If
                ' The empty first branch leaves InitialDirectory untouched when no folder has been
                ' saved. A saved folder is used only if it still exists.
                If My.Settings.OpenFileDialog_Directory = Nothing Then
                ElseIf IO.Directory.Exists(My.Settings.OpenFileDialog_Directory) Then
                    .InitialDirectory = My.Settings.OpenFileDialog_Directory
                End If
                Try
                    ' Cancelling skips every branch and reaches the end of the function with no
                    ' Return, so the Boolean result defaults to False.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim file As IO.FileInfo
                        file = New IO.FileInfo(.FileName)
                        ' The folder is remembered before validation, so a rejected pick still
                        ' changes the next dialog's starting folder.
                        My.Settings.OpenFileDialog_Directory = file.DirectoryName
                        strE = LCase(.FileName)
                        ' Both paths are lowercased, so the check is case-insensitive. Any file
                        ' whose full path contains the application directory is refused and goes
                        ' to the message in the Else branch.
                        If InStr(strE, LCase(My.Application.Info.DirectoryPath.ToString)) = 0 Then
                            Select Case file.Extension
                                Case ".xls", ".xlsx"
                                Case Else
                                    Beep()
                                    MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｧｲﾙの種類はExcel(xls)ﾌｧｲﾙです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Return False
                            End Select
                            ' The loop stops at TabPageArray_Count - 2. With a count of 4, t runs
                            ' 0 to 2 and closes the framers in Panel0 to Panel2.
                            For t = 0 To frm.TabPageArray_Count - 2
                                Dim prtP As Panel = frm.TabControl2.TabPages(t).Controls("Panel" & t)
                                Dim prtAxFW As AxDSOFramer.AxFramerControl = prtP.Controls("AxFramer" & t)
                                prtAxFW.Close()
                                prtAxFW = Nothing
                                prtP = Nothing
                            Next
                            PBar(-1, 6, "ﾃﾝﾌﾟﾚｰﾄ 読込中")
                            PBar(4, 0, "")
                            ' The copy keeps the source extension, so "report.xlsx" becomes
                            ' temp.xlsx in the temp folder and the user's file is never opened
                            ' directly.
                            strF = "temp" & file.Extension
                            'ｖ1.4.2　2012/01/19 開始
                            IO.File.Copy(strE, System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strF, True)
                            'ｖ1.4.2　2012/01/19 終了
                            Try
                                ' The path is the system temp path, then GlobB.Manufacturer, then
                                ' the product name, then strF. The copy above has already
                                ' overwritten it.
                                objXLSMAPBook = objXLSMAPBooks.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strF)
                                ' With alerts off, Save and SaveAs do not stop for confirmation
                                ' prompts, such as replacing an existing temp.xls.
                                objXLSMAPBook.Application.DisplayAlerts = False
                                If objXLSMAPBook IsNot Nothing Then
                                    s = objXLSMAPBook.WorkSheets.Count() - 1
                                    ' Sheets are walked from last to first using 1-based Sheets(j
                                    ' + 1). With 3 sheets it selects Sheets 3, 2 then 1, so sheet
                                    ' 1 is active when the book is saved. Window settings apply to
                                    ' whichever sheet is selected, which is why gridlines and
                                    ' headings are switched off inside the loop.
                                    For j = objXLSMAPBook.WorkSheets.Count() - 1 To 0 Step -1
                                        objXLSMAPBook.Sheets(j + 1).Visible = True
                                        objXLSMAPBook.Sheets(j + 1).Select(True)
                                        objXLSMAPBook.Windows(1).DisplayGridlines = False
                                        'ｖ3.2.2   2012/11/17[Add]開始
                                        objXLSMAPBook.Windows(1).DisplayHeadings = False
                                        'ｖ3.2.2   2012/11/17[Add]終了
                                    Next
                                    If Excel_Version >= 12 Then ' Excel 2007
                                        If file.Extension = ".xlsx" Then
                                            'ｖ1.5.8   2015/02/23 開始
                                            strF = "temp.xls"
                                            ' strF is renamed to temp.xls before SaveAs, so the
                                            ' later copy to frm.strFile picks up the .xls file and
                                            ' not the original temp.xlsx.
                                            objXLSMAPBook.SaveAs(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strF, 56)
                                            'ｖ1.5.8   2015/02/23 終了
                                        Else
                                            objXLSMAPBook.Save()
                                        End If
                                    Else
                                        objXLSMAPBook.Save()
                                    End If
                                End If
                                If objXLSMAPBook IsNot Nothing Then
                                    Try
                                        ' Close(False) discards changes, which is harmless because
                                        ' the save already happened. A close failure is only
                                        ' logged, and the workbook is still passed to MRComObject.
                                        objXLSMAPBook.Close(False)
                                    Catch ex As Exception
                                        Log(1, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(objXLSMAPBook)
                                    End Try
                                End If

                            Catch ex As Exception
                                ' Any failure while opening, adjusting or saving the workbook
                                ' stops the import before the database is touched.
                                Log(2, ex.Message, EventLogEntryType.Error)
                                Return False
                            End Try
                            'ｖ1.4.2　2012/01/19 開始
                            IO.File.Copy(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strF, System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile, True)
                            'ｖ1.4.2　2012/01/19 終了
                            'ｖ1.5.1   2014/01/23 変更
                            strSQL = SQL_SELECT_FROM("t_1011") & " WHERE tin000 = " & frm.intTool + 30 & " AND int000 = " & frm.lngUID
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rsA(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                Try
                                    ' A row that is neither at BOF nor at EOF already exists, so
                                    ' only its ima010 bytes are replaced. Otherwise a new row is
                                    ' added with both key fields set.
                                    If (Not rsA(0).BOF) And (Not rsA(0).EOF) Then
                                        stm = New ADODB.Stream
                                        stm.Type = ADODB.StreamTypeEnum.adTypeBinary
                                        stm.Open()
                                        stm.LoadFromFile(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                        rsA(0).Fields("ima010").Value = stm.Read()
                                        stm.Close()
                                        stm = Nothing
                                        ' A failed Update is cancelled so the recordset is not
                                        ' left in edit mode before the Finally closes it.
                                        If rs.Update(rsA(0)) Then
                                        Else
                                            Log(3, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(rsA(0))
                                            Return False
                                        End If
                                    Else
                                        If rs.AddNew(rsA(0)) Then
                                            rsA(0).Fields("tin000").Value = frm.intTool + 30
                                            rsA(0).Fields("int000").Value = frm.lngUID
                                            stm = New ADODB.Stream
                                            stm.Type = ADODB.StreamTypeEnum.adTypeBinary
                                            stm.Open()
                                            stm.LoadFromFile(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                            rsA(0).Fields("ima010").Value = stm.Read()
                                            stm.Close()
                                            stm = Nothing
                                            If rs.Update(rsA(0)) Then
                                            Else
                                                Log(4, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(rsA(0))
                                                Return False
                                            End If
                                        Else
                                            Log(5, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(6, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ' The Finally closes a stream left open by an exception and
                                    ' always closes the recordset, including after the early
                                    ' Returns above.
                                    If stm IsNot Nothing AndAlso stm.State = ADODB.ObjectStateEnum.adStateOpen Then stm.Close()
                                    rs.Close(rsA(0))
                                End Try
                            Else
                                Log(7, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            PBar(4, 0, "")
                            ' Resp is filled by T100Upd and put in front of the failure message in
                            ' the Else branch.
                            If T100Upd(frm, Resp) Then

                                ' Labels added for template items are found by the name "newLabel"
                                ' plus intInd on tab intTab. Items with intInd 0 or less have no
                                ' label. Remove tolerates a missing control, and Dispose is
                                ' guarded.
                                For w = 0 To frm.TmpItemArray_Count - 1
                                    frm.TmpItemArray_Get(w, TmpItem_Parameter)
                                    If TmpItem_Parameter.intInd > 0 Then
                                        t = TmpItem_Parameter.intTab
                                        Dim prtM As Windows.Forms.Label = frm.TabControl2.TabPages(t).Controls("newLabel" & TmpItem_Parameter.intInd.ToString)
                                        frm.TabControl2.TabPages(t).Controls.Remove(prtM)
                                        If prtM IsNot Nothing Then prtM.Dispose()
                                    End If
                                Next
                                frm.TmpItemArray_ReDim(0)
                                ' The selected tab is remembered and blnShown cleared before
                                ' switching to tab 0 and tearing the tabs down, so the rebuild can
                                ' restore the user's place.
                                t = frm.TabControl2.SelectedIndex
                                frm.blnShown = False
                                If t > 0 Then
                                    frm.TabControl2.SelectTab(0)
                                End If

                                UnLoad_Tab(frm)
                                frm.TabPageArray_ReDim(0)
                                frm.SheetColumnArray_ReDim(0, 0)
                                frm.SheetRowArray_ReDim(0, 0)
                                frm.selectItem.Clear()
                                ' The tabs are rebuilt only after the item, column, row and
                                ' selection arrays are cleared. O000Set and O000Itm are passed the
                                ' same 30 offset used for tin000.
                                O000Tab(frm)
                                O000Set(frm, 30)
                                O000Itm(frm, 30)
                                PBar(4, 0, "")
                                ' The old tab is reselected only if the rebuilt control still has
                                ' that many pages. If the template now has fewer tabs, tab 0 stays
                                ' selected.
                                If (t > 0) And (t < frm.TabControl2.TabPages.Count) Then
                                    frm.TabControl2.SelectTab(t)
                                End If
                                frm.blnShown = True
                                ' intChange is set only when O000Tmp returns True.
                                If O000Tmp(frm) = True Then
                                    frm.intChange = True
                                End If

                                PBar(4, 0, "")
                                PBar(1, 0, "")
                                Beep()
                                MessageBox.Show("ﾌｧｲﾙからﾃﾝﾌﾟﾚｰﾄを読み込みました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return True
                            Else
                                Beep()
                                MessageBox.Show(Resp & "　テンプレートを更新できませんでした。 ", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If
                        Else
                            Beep()
                            MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｫﾙﾀﾞは " & My.Application.Info.DirectoryPath.ToString() & "以外です。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                    End If
                Catch ex As Exception
                    Log(8, ex.Message, EventLogEntryType.Error)
                    Beep()
                    MessageBox.Show(ex.Message & "　読み込みできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                    ' This Finally also runs on the Returns inside the dialog block, so the
                    ' progress call here happens on every exit after the dialog step.
                    PBar(1, 0, "")
                End Try
            End With
        Catch ex As Exception
            Log(9, ex.Message, EventLogEntryType.Error)
            Beep()
            MessageBox.Show(ex.Message & "　読み込みできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' The collection and the application are each closed inside their own Try, so a
            ' failing Close or Quit is logged and the object is still passed to MRComObject.
            If objXLSMAPBooks IsNot Nothing Then
                Try
                    objXLSMAPBooks.Close()
                Catch ex As Exception
                    Log(10, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(objXLSMAPBooks)
                End Try
            End If
            If objXLSMAP IsNot Nothing Then
                Try
                    objXLSMAP.Quit()
                Catch ex As Exception
                    Log(11, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(objXLSMAP)
                End Try
            End If
        End Try
    End Function

End Module
