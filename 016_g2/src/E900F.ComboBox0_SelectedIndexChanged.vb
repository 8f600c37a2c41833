' Switches the workbook of frmWork's current TabControl2 page between its embedded framer view and
' a separate Excel window, depending on which ComboBox0 entry is picked. Index 1 closes the
' embedded AxFramer control and reads the tab's parameters through TabPageArray_Get. It then opens
' that tab's file from the temp folder in Excel, makes every sheet visible with gridlines and
' headings, and selects the stored sheet. Index 0 reverses this: it hides gridlines and headings,
' saves and closes the workbook, quits Excel, releases the COM objects and process, calls
' E900TmpUpd, and rebuilds the ownership chain N100F → frmWork → this form. Case 0 tears down the
' tAppExcel, tBooksExcel, tBookExcel and intID state that Case 1 leaves on frmWork, and intTyp
' decides in both cases which option controls are shown and what happens to M500F.
Option Strict Off
Option Explicit On
Partial Friend Class E900F
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs for every index, but only 0 and 1 do more than reset RadioButtonArray(0) and call
	''' E900Btn; sender's Tag is True while the handler runs and is set back to Nothing at the end.
	''' </summary>
	Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        'UPGRADE_WARNING: オブジェクトのデフォルト プロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        Dim Cn As Object = Nothing
        ' Sh holds the zero-based sheet index taken from the tab parameters; it is used as Sh + 1
        ' because Excel's Sheets collection is one-based.
        Dim Sh As Short
        ' Col is reused: first as the TabControl2 page index, then as a zero-based sheet counter
        ' in both sheet loops.
        Dim Col As Integer

        Dim Fil As Object = Nothing
        Dim R As Object = Nothing

        ' Flg records whether the named start cell could be selected on the current sheet; when it
        ' stays False, A1 is selected instead.
        Dim Flg As Boolean

        Dim tabF As Object

        Dim Panel_Renamed As Panel
        Dim Ful As AxDSOFramer.AxFramerControl
        Dim obj As Object
        Dim Tabd As ModuB.TabPage_Parameter
        ' Until blnShown is set, selection changes return here and leave Excel, the forms and the
        ' buttons untouched.
        If Not blnShown Then Exit Sub

        With sender
            'UPGRADE_WARNING: オブジェクト sender.Tag の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            .Tag = True
            ' The radio group is reset to its first button whatever index was picked.
            RadioButtonArray.Item(0).Checked = True
            'UPGRADE_WARNING: オブジェクト sender.SelectedIndex の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            Select Case .SelectedIndex
                ' Index 1 moves the current tab's workbook out of the embedded viewer into a
                ' visible Excel window.
                Case 1
                    ' Detaches this form from each owner in turn until Owner is Nothing; Case 0
                    ' later makes it owned by frmWork again.
                    Do While Not (Owner Is Nothing)
                        Owner.RemoveOwnedForm(Me)
                    Loop


                    ' frmWork is also detached from its owner; Case 0 makes it owned by N100F
                    ' again.
                    If Not frmWork.Owner Is Nothing Then frmWork.Owner.RemoveOwnedForm(frmWork)

                    'アクティブシートの変更
                    For Each obj In My.Application.OpenForms
                        'UPGRADE_WARNING: オブジェクト obj の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                        If obj.Name = "M500F" Then
                            'UPGRADE_WARNING: オブジェクト obj.Owner の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                            If Not obj.Owner Is Nothing Then obj.Owner.RemoveOwnedForm(obj)
                            ' Only the first M500F found is handled: it loses its owner, then with
                            ' intTyp 3 it is shown and with any other intTyp it is closed.
                            Select Case intTyp
                                Case 3
                                    obj.Show()
                                Case Else
                                    obj.Close()
                            End Select
                            Exit For
                        End If
                    Next obj
                    ' Keeps this form above other windows while Excel is being opened; TopMost is
                    ' cleared again at the end of this case.
                    TopMost = True
                    frmWork.Hide()

                    ' The page index doubles as the suffix of the control names: for page 2 the
                    ' panel is "Panel2" and the framer inside it "AxFramer2".
                    Col = frmWork.TabControl2.SelectedIndex
                    tabF = frmWork.TabControl2.TabPages(Col)
                    'UPGRADE_WARNING: オブジェクト tabF.Controls() の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                    Panel_Renamed = CType(tabF.Controls("Panel" & CStr(Col)), Panel)

                    ' The embedded framer is closed before the tab's file is opened in Excel, and
                    ' the local references are then dropped.
                    Ful = CType(Panel_Renamed.Controls.Item("AxFramer" & CStr(Col)), AxDSOFramer.AxFramerControl)
                    Ful.Close()
                    Ful = Nothing
                    Panel_Renamed = Nothing

                    'M-020F、M-040F、M-050F　もし標準単価を処理していれば保存して終了
                    For Each obj In My.Application.OpenForms
                        'UPGRADE_WARNING: オブジェクト objName の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                        Dim objName As Object = obj.Name
                        ' Every open M020F, M040F or M050F whose Label(5) is hidden gets its
                        ' _OLE_5 control closed; there is no Exit For, so all matching forms are
                        ' handled.
                        If objName = "M020F" OrElse objName = "M040F" OrElse objName = "M050F" Then
                            'UPGRADE_WARNING: オブジェクト obj.Label().Visible の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                            If obj.Label(5).Visible = False Then
                                'UPGRADE_WARNING: オブジェクト obj._OLE_5 の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                                obj._OLE_5.Close()
                            End If
                        End If
                    Next

                    ' A fresh parameter record is filled by TabPageArray_Get for page Col; its MID
                    ' and file name are copied onto frmWork and its sheet number into Sh.
                    Tabd = New ModuB.TabPage_Parameter

                    Call frmWork.TabPageArray_Get(Col, Tabd)

                    frmWork.lngMID = Tabd.lngMID
                    frmWork.strFile = Tabd.strFile

                    'N-100F 選択β
                    Sh = Tabd.intSheet

                    ' A Workbooks collection left from an earlier run is closed before a new one
                    ' is taken; a failure logs code 1, and MRComObject in Finally releases the
                    ' reference either way.
                    If Not frmWork.tBooksExcel Is Nothing Then
                        Try
                            frmWork.tBooksExcel.Close()
                        Catch exc As System.Exception
                            Call Log(1, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                        Finally
                            MRComObject(frmWork.tBooksExcel)
                        End Try
                    End If

                    ' Excel is only started when frmWork holds no instance; the custom buttons and
                    ' template objects are attached before the window is made visible, and an
                    ' existing instance is reused unchanged.
                    If frmWork.tAppExcel Is Nothing Then
                        'Excel起動
                        frmWork.tAppExcel = CreateObject("Excel.Application")
                        Call E900AddBtn(frmWork)
                        Call Template_Create_Object(frmWork.tAppExcel)
                        frmWork.tAppExcel.Visible = True

                    End If
                    frmWork.tAppExcel.DisplayFormulaBar = True
                    ' tBooksExcel is read from the application again here because the previous
                    ' reference may just have been released above.
                    frmWork.tBooksExcel = frmWork.tAppExcel.Workbooks

                    ' The path is the user temp folder, then Manufacturer, then the product name,
                    ' then the tab's strFile, joined with backslashes.
                    frmWork.tBookExcel = frmWork.tBooksExcel.Open(System.IO.Path.GetTempPath() & Manufacturer & "\" & _
                                My.Application.Info.ProductName & "\" & frmWork.strFile)
                    ' Walks the sheets from last to first: with 3 sheets Col runs 2, 1, 0 and
                    ' addresses Sheets(3), Sheets(2), Sheets(1). Each sheet is made visible and
                    ' selected before its cell and window settings are applied, because Select and
                    ' the Windows(1) display settings act on the active sheet.
                    For Col = frmWork.tBookExcel.WorkSheets.Count - 1 To 0 Step -1
                        'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                        frmWork.tBookExcel.Sheets(Col + 1).Visible = True
                        'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Select の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                        'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Select の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                        frmWork.tBookExcel.Sheets(Col + 1).Select(True)
                        ' Flg is reset for each sheet so the A1 fallback is decided per sheet.
                        Flg = False
                        ' The workbook-level Names collection is searched for "セル初期位置" on every
                        ' sheet pass, and only the first match is tried.
                        For Each Fil In frmWork.tBookExcel.Names
                            'UPGRADE_WARNING: オブジェクト Fil.Name の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                            If Fil.Name = "セル初期位置" Then
                                ' If selecting the named range throws, code 13 is logged, Flg
                                ' stays False and A1 of the current sheet is selected below.
                                Try
                                    Fil.RefersToRange.Select()
                                    Flg = True
                                Catch exc As System.Exception
                                    Call Log(13, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                                End Try
                                Exit For
                            End If
                        Next Fil
                        If Flg = False Then
                            'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                            'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Range の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Range().Select の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            frmWork.tBookExcel.Sheets(Col + 1).Range("A1").Select()
                        End If

                        'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                        'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows().DisplayGridlines の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                        frmWork.tBookExcel.Windows(1).DisplayGridlines = True
                        'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                        'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows().DisplayHeadings の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                        frmWork.tBookExcel.Windows(1).DisplayHeadings = True
                    Next Col
                    'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                    'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Select の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                    frmWork.tBookExcel.Sheets(Sh + 1).Select(True)

                    '終了時に開放するID、ObjectｔのProcess_IDにそれぞれ保存
                    frmWork.intID = Process_ID(frmWork.tAppExcel)

                    ' After the loop, Sheets(Sh + 1) rather than Sheets(1) is the active sheet,
                    ' and the Excel process ID sits in intID for the MRComID call in Case 0.
                    ' Command(9) is hidden for every intTyp except -1.
                    Select Case intTyp
                        Case -1
                        Case Else
                            Me.Command_Renamed.Item(9).Visible = False
                    End Select

                    ' Tag here has no leading dot, so it is the form's own Tag, not sender's;
                    ' intTyp 3 shows both Option buttons and _Radio_1 and sets it True, and any
                    ' other type hides them and clears it.
                    Select Case intTyp
                        Case 3
                            Me.Option_Renamed.Item(0).Visible = True
                            Me.Option_Renamed.Item(1).Visible = True
                            Tag = True
                            _Radio_1.Visible = True
                        Case Else
                            Me.Option_Renamed.Item(0).Visible = False
                            Me.Option_Renamed.Item(1).Visible = False
                            Tag = Nothing
                            _Radio_1.Visible = False

                    End Select
                    ' Ends the topmost state set before Excel was opened.
                    TopMost = False
                ' Index 0 undoes Case 1: it saves and closes the workbook, quits Excel and
                ' restores frmWork and the form ownership.
                Case 0
                    ' Mirrors Case 1: intTyp 3 hides the Option buttons and _Radio_1 and clears
                    ' the form's Tag, while any other type only shows _Radio_1.
                    Select Case intTyp
                        Case 3
                            Me.Option_Renamed.Item(0).Visible = False
                            Me.Option_Renamed.Item(1).Visible = False
                            Tag = Nothing
                            _Radio_1.Visible = False

                        Case Else
                            _Radio_1.Visible = True
                    End Select

                    ' Command(9) is shown again for every intTyp except -1, undoing its hiding in
                    ' Case 1.
                    Select Case intTyp
                        Case -1
                        Case Else
                            Me.Command_Renamed.Item(9).Visible = True
                    End Select

                    '保存
                    If Not frmWork.tBookExcel Is Nothing Then
                        ' Before saving, the window is made visible and every sheet, last to
                        ' first, is shown with A1 selected and gridlines and headings off; any
                        ' error logs code 2 and skips the remaining sheets.
                        Try
                            'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                            'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows().Visible の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            frmWork.tBookExcel.Windows(1).Visible = True
                            ' This count is replaced straight away by the start value of the For
                            ' loop.
                            Col = frmWork.tBookExcel.WorkSheets.Count
                            For Col = frmWork.tBookExcel.WorkSheets.Count - 1 To 0 Step -1
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Visible の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                                frmWork.tBookExcel.Sheets(Col + 1).Visible = True
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Select の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Select の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                                frmWork.tBookExcel.Sheets(Col + 1).Select(True)
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Range の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Sheets().Range().Select の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                                frmWork.tBookExcel.Sheets(Col + 1).Range("A1").Select()
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows().DisplayGridlines の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                                frmWork.tBookExcel.Windows(1).DisplayGridlines = False
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows() のプロパティが変更されました。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF80F4D-1540-47BE-B76D-96DE3F76D7CC"'
                                'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Windows().DisplayHeadings の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                                frmWork.tBookExcel.Windows(1).DisplayHeadings = False
                            Next Col
                        Catch exc As System.Exception
                            Call Log(2, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                        Finally
                        End Try
                    End If

                    '終了時にExcel警告を表示させないため
                    If Not frmWork.tBooksExcel Is Nothing Then
                        ' Alerts are turned off so the Save, Close and Quit calls below run
                        ' without Excel prompts; a failure logs code 3.
                        Try
                            'UPGRADE_WARNING: オブジェクト frmWork.tBooksExcel.Application.DisplayAlerts の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            frmWork.tBooksExcel.Application.DisplayAlerts = False
                        Catch exc As System.Exception
                            Call Log(3, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                        Finally
                        End Try
                    End If
                    If Not frmWork.tAppExcel Is Nothing Then
                        ' Save writes the active workbook back to the file it was opened from; a
                        ' failure logs code 4 and the close steps below still run.
                        Try
                            'UPGRADE_WARNING: オブジェクト frmWork.tAppExcel.ActiveWorkbook.Saved の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            frmWork.tAppExcel.ActiveWorkbook.Saved = True
                            'UPGRADE_WARNING: オブジェクト frmWork.tAppExcel.ActiveWorkbook.Save の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            frmWork.tAppExcel.ActiveWorkbook.Save()
                        Catch exc As System.Exception
                            Call Log(4, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                        Finally
                        End Try
                    End If
                    ' Close(False) does not save again; MRComObject in Finally releases the
                    ' reference even when Close throws, which logs code 5.
                    If Not frmWork.tBookExcel Is Nothing Then
                        Try
                            'UPGRADE_WARNING: オブジェクト frmWork.tBookExcel.Close の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            frmWork.tBookExcel.Close(False)
                        Catch exc As System.Exception
                            Call Log(5, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                        Finally
                            MRComObject(frmWork.tBookExcel)
                        End Try
                    End If
                    ' The Workbooks collection is closed and released the same way, with code 6 on
                    ' failure.
                    If Not frmWork.tBooksExcel Is Nothing Then
                        Try
                            'UPGRADE_WARNING: オブジェクト frmWork.tBooksExcel.Close の既定のプロパティを解決できませんでした。 詳細についてはクリックしてください:'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                            frmWork.tBooksExcel.Close()
                        Catch exc As System.Exception
                            Call Log(6, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                        Finally
                            MRComObject(frmWork.tBooksExcel)
                        End Try
                    End If
                    ' Teardown mirrors startup: buttons removed, template objects closed, then
                    ' Quit. A failure logs code 7, and MRComID in Finally always runs with the
                    ' process ID stored in Case 1.
                    If Not frmWork.tAppExcel Is Nothing Then
                        Try
                            Call E900DelBtn(frmWork)
                            Call Template_Close_Object(frmWork.tAppExcel)
                            frmWork.tAppExcel.Quit()
                            'UPGRADE_WARNING: オブジェクト frmWork.tAppExcel をNothingに設定しています。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="375BA591-FCED-4939-803E-AF28103999C0"' をクリックしてください。
                            frmWork.tAppExcel = Nothing
                        Catch exc As System.Exception
                            Call Log(7, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                        Finally
                            MRComID(frmWork.intID)
                        End Try
                    End If
                    ' The Boolean result of E900TmpUpd is not acted on; only the call itself
                    ' matters here.
                    If E900TmpUpd(frmWork) Then
                    End If

                    ' TopMost is cleared here as well, whatever Case 1 left.
                    TopMost = False

                    ' Rebuilds the chain broken in Case 1: N100F owns frmWork, and frmWork owns
                    ' this form.
                    Call N100F.AddOwnedForm(frmWork)
                    'UPGRADE_WARNING: オブジェクト frmWork.AddOwnedForm() の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                    frmWork.AddOwnedForm(Me)

                    ' The first open M500F is made owned by N100F again; with intTyp 3, where Case
                    ' 1 showed it, it is hidden here.
                    For Each obj In My.Application.OpenForms
                        If obj.Name = "M500F" Then
                            Call N100F.AddOwnedForm(obj)
                            Select Case intTyp
                                Case 3
                                    obj.Hide()
                            End Select
                            Exit For
                        End If
                    Next obj

                    ' frmWork, hidden in Case 1, is shown again.
                    frmWork.Show()
                    ' With intTyp 3, every open M060F has its own Excel objects shut down. Each
                    ' step has its own Try with a separate log code (8 to 12), so one failure does
                    ' not skip the later steps, and each object is released in Finally.
                    Select Case intTyp
                        Case 3
                            For Each obj In My.Application.OpenForms
                                'UPGRADE_WARNING: オブジェクト objName の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                                Dim objName As Object = obj.Name
                                If objName = "M060F" Then

                                    If Not obj.mBooksExcel Is Nothing Then
                                        Try
                                            obj.mBooksExcel.Application.DisplayAlerts = False
                                        Catch exc As System.Exception
                                            Call Log(8, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                                        Finally
                                        End Try
                                    End If

                                    If Not obj.mAppExcel Is Nothing Then
                                        Try
                                            ' Close(False) next closes the book without saving,
                                            ' and alerts are already off, so no prompt appears.
                                            obj.mAppExcel.ActiveWorkbook.Saved = False
                                        Catch exc As System.Exception
                                            Call Log(9, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                                        Finally
                                        End Try
                                    End If

                                    If Not obj.mBookExcel Is Nothing Then
                                        Try
                                            obj.mBookExcel.Close(False)
                                        Catch exc As System.Exception
                                            Call Log(10, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                                        Finally
                                            MRComObject(obj.mBookExcel)
                                        End Try
                                    End If

                                    If Not obj.mBooksExcel Is Nothing Then
                                        Try
                                            obj.mBooksExcel.Close()
                                        Catch exc As System.Exception
                                            Call Log(11, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                                        Finally
                                            MRComObject(obj.mBooksExcel)
                                        End Try
                                    End If

                                    If Not obj.mAppExcel Is Nothing Then
                                        Try
                                            ' mAppExcel is released and set to Nothing so no stale
                                            ' instance is left on the form.
                                            Call Master_Close_Object(obj.mAppExcel)
                                            obj.mAppExcel.Quit()
                                        Catch exc As System.Exception
                                            Call Log(12, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                                        Finally
                                            MRComObject(obj.mAppExcel)
                                            obj.mAppExcel = Nothing
                                        End Try
                                    End If

                                End If
                            Next obj

                    End Select
                    ' E900Tmp runs only when frmWork's TabControl1 is on its first page.
                    If frmWork.TabControl1.SelectedIndex = 0 Then Call E900Tmp(frmWork)

            End Select
            ' Called for every index, including ones other than 0 and 1, to refresh this form's
            ' buttons before sender's Tag is cleared.
            Call E900Btn(Me)
            'UPGRADE_WARNING: オブジェクト sender.Tag の既定のプロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            .Tag = Nothing
        End With
    End Sub

End Class
