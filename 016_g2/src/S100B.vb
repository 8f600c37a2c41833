Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Windows.Forms
Imports System.Diagnostics

Module S100B

    '******************************************************************************
    Public Sub S100Sho(ByRef S100F As S100F)
        ' Prepares the form and then blocks in ShowDialog. S100Ini must run before S100Get,
        ' because S100Get selects combo entries by index and by Number and so needs the lists
        ' already filled.
        Call PBar(-1, 3, "環境設定 起動中")
        Call PBar(4, 0, "")

        ' A freshly created Point is all zero. A saved location equal to it is taken to mean no
        ' position has been stored yet, so the form is centred instead.
        Dim Local_System As New Point
        If My.Settings.S100F_Location = Local_System Then
            S100F.StartPosition = FormStartPosition.CenterScreen
        End If
        S100F.Icon = My.Resources.ico1001

        Call Font_Size(S100F)

        Call PBar(4, 0, "")

        Call S100Ini(S100F)                   '//20111118

        Call S100Get(S100F)

        Call Option_Value_Set(S100F.Option42, 0)

        ' Tab page 6 depends on the mode. Mode 1 keeps it and retitles it, and mode 2 removes it.
        ' Any other value only shows an error message and leaves the tab as it is.
        Select Case N100F.intMode
            Case 1
                S100F.VSIT(0).TabPages(6).Text = "特殊"           '//20120802
            Case 2
                S100F.VSIT(0).TabPages.RemoveAt(6)                '//20111118
            Case Else
                Call ErM("予期しないセレクト条件　vlab2=のため Case Else が実行されました。  挿入番号[ 1][n100f][]", 0)
        End Select

        Call PBar(4, 0, "")

        ' Called with mode 1 before ShowDialog, unlike the mode 4 calls made between the setup
        ' steps.
        Call PBar(1, 0, "")
        S100F.ShowDialog()

    End Sub

    '******************************************************************************
    Public Function S100Fun(ByRef frm As S100F) As Boolean

        ' The result is False in every path but one. It is True only when S100Chk rejects the
        ' input, and then intCancel is set to -1 first. When intCancel is 0 but intChange is not
        ' -1, nothing is validated or saved. When intCancel is non-zero, it is reset to 0 only if
        ' the form's Tag holds text.
        S100Fun = False

        If frm.intCancel = 0 Then
            If frm.intChange = -1 Then                              '//20111029
                If S100Chk(frm) Then
                    Call S100Put(frm)
                Else
                    frm.intCancel = -1                              '//20111029
                    Return True
                End If
            End If
        Else
            If VB.Len(frm.Tag) > 0 Then
                frm.intCancel = 0
            End If
        End If

    End Function

    '******************************************************************************
    Public Function S100Put(ByRef frm As S100F) As Boolean
        ' Saves the form in two stores. SkConfigIOManager saves through My.Settings, and the
        ' registry saves the category texts and combo choices. A failure in the first store is
        ' logged and shown, but the registry writes below still run.
        Dim cfg As New FenleTra.Win.SkConfig.SkConfigIOManager

        Try
            cfg.MySettings = My.Settings
            cfg.MyConfigSave(frm)
        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)
            Beep()
            MessageBox.Show(ex.Message & " 設定を保存できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Dim strItem As String = ""
        Dim strData As String = ""
        Dim cAdd As ComboItem

        ' Writes the 20 category boxes under "kind". The value name joins the two loop digits, so
        ' k = 1 and i = 3 gives "13", read from TextBox(513).
        For k As Short = 0 To 1
            For i As Short = 0 To 9
                strItem = CStr(k) & CStr(i)
                strData = frm.TextBox(500 + k * 10 + i).Text
                ' An empty box is stored as "-" rather than removed. S100Get only seeds its
                ' defaults when a value is missing, so "-" keeps a deliberately blank box blank.
                If VB.Len(strData) = 0 Then
                    strData = "-"
                End If
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\kind", strItem, strData)
            Next i
        Next k

        ' Maps combo slots to value names under "list". Slots 0–9 give vch010–vch019, 10–14 give
        ' dat010–dat014, 15–19 give mon010–mon014, and 20–24 give tex010–tex014. For example, kk =
        ' 17 gives "mon" & Format(12) = "mon012".
        For kk As Short = 0 To 24
            Select Case kk
                Case 0 To 9
                    strItem = "vch" & VB6.Format(kk + 10, "000")
                Case 10 To 14
                    strItem = "dat" & VB6.Format(kk, "000")
                Case 15 To 19
                    strItem = "mon" & VB6.Format(kk - 5, "000")
                Case 20 To 24
                    strItem = "tex" & VB6.Format(kk - 10, "000")
            End Select

            ' Index 0 is the "表示しない" entry that S100IniSub adds first. Index 0 and no selection
            ' (-1) are both stored as "-". Any other index stores the entry's Number.
            If frm.Combo(kk + 600).SelectedIndex > 0 Then
                cAdd = frm.Combo(kk + 600).SelectedItem
                strData = (cAdd.Number)
            Else
                strData = ""
            End If

            If VB.Len(strData) = 0 Then
                strData = "-"
            End If
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\list", strItem, strData)

        Next kk

        My.Settings.Save()

        ' Nothing converted to Boolean is False, so this function returns False even after a
        ' successful save.
        Return Nothing

    End Function

    '******************************************************************************
    Public Function S100Get(ByRef frm As S100F) As Boolean
        ' Reverse of S100Put. It restores My.Settings-backed controls through SkConfigIOManager,
        ' then reads "kind" and "list" back into the text boxes and combos. A load failure is
        ' logged and shown, and the registry reads still run.
        Dim cfg As New FenleTra.Win.SkConfig.SkConfigIOManager

        Try
            cfg.MySettings = My.Settings
            cfg.MyConfigLoad(frm)
        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)
            Beep()
            MessageBox.Show(ex.Message & " 設定を読込できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Dim strItem As String = ""
        Dim strData As String = ""
        Dim cGet As ComboItem

        For k As Short = 0 To 1
            For i As Short = 0 To 9
                strItem = CStr(k) & CStr(i)

                ' GetValue returns Nothing when the value or key is absent, and Len(Nothing) is 0.
                ' A missing value therefore falls into the default branch below.
                strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\kind", strItem, Nothing)
                If VB.Len(strData) = 0 Then
                    ' Missing values get defaults. Slot 00 gets "入札前", slots 10–15 get the six
                    ' stage names, and all others get "-". The default is written back at once, so
                    ' the next read finds a stored value. For example, a missing "12" becomes
                    ' "施工計画" both in TextBox(512) and in the registry.
                    Select Case k
                        Case 0
                            Select Case (i)
                                Case 0
                                    strData = "入札前"
                                Case Else
                                    strData = "-"
                            End Select
                        Case 1
                            Select Case (i)
                                Case 0
                                    strData = "入札前"
                                Case 1
                                    strData = "入札後"
                                Case 2
                                    strData = "施工計画"
                                Case 3
                                    strData = "施工中"
                                Case 4
                                    strData = "施工後"
                                Case 5
                                    strData = "数量計算"
                                Case Else
                                    strData = "-"
                            End Select
                    End Select
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\kind", strItem, strData)
                End If
                ' "-" is the stored marker for a blank box, so it is shown as empty text.
                If strData = "-" Then
                    strData = ""
                End If
                frm.TextBox(500 + k * 10 + i).Text = strData

            Next i
        Next k

        ' Same slot-to-name mapping as in S100Put and S100Dat. All three must change together, or
        ' saved choices will land in the wrong combo.
        For k As Short = 0 To 24
            Select Case (k)
                Case 0 To 9
                    strItem = "vch" & VB6.Format(k + 10, "000")
                Case 10 To 14
                    strItem = "dat" & VB6.Format(k, "000")
                Case 15 To 19
                    strItem = "mon" & VB6.Format(k - 5, "000")
                Case 20 To 24
                    strItem = "tex" & VB6.Format(k - 10, "000")
            End Select

            strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\list", strItem, Nothing)
            If strData = "-" Then
                strData = ""
            End If
            ' No stored choice selects index 0, the "表示しない" entry. This requires S100Ini to have
            ' filled the combo already.
            If VB.Len(strData) = 0 Then
                frm.Combo(k + 600).SelectedIndex = 0
            Else
                ' Finds the entry whose Number equals the stored value converted with CShort. If
                ' no entry matches, the combo keeps whatever selection it already had.
                For i As Short = 0 To frm.Combo(k + 600).Items.Count - 1
                    cGet = frm.Combo(k + 600).Items(i)
                    If cGet.Number = CShort(strData) Then
                        frm.Combo(k + 600).SelectedIndex = i
                        Exit For
                    End If
                Next i
            End If
        Next k

    End Function

    '******************************************************************************
    Public Sub S100Del(ByRef frm As S100F)
        ' Deletes every row with int000 = 0 for both tin000 = 0 and tin000 = 1. Each pass covers
        ' 25 tables, so 50 DELETE statements run in all. The statements run one by one with no
        ' transaction. A failed statement is logged as a warning and the rest still run, so
        ' earlier deletions are not undone.
        Dim Command1 As New ADODB_Processing.Command

        Dim key As Short
        Dim kmin As Short
        Dim Com1 As String

        Call PBar(-1, 9, frm.Command_Renamed(40).Text & "中")
        Call PBar(4, 0, "")

        For k As Short = 0 To 1

            Call PBar(4, 0, "")
            ' Tables t_0030 to t_0038, built with a four-digit number, so key 30 gives "t_0030".
            For key = 30 To 38
                Com1 = "DELETE FROM " & "t_" & VB6.Format(key, "0000") _
                     & " WHERE tin000 = " & k _
                     & " AND int000 = 0"
                Command1.CommandType = ADODB.CommandTypeEnum.adCmdText
                Command1.CommandText = Com1
                ' Execute returns False on failure, and the command's Exception text is logged.
                ' The first argument of Log is 1 to 4 by table group, which shows in the log which
                ' loop failed.
                If Command1.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                    Call Log(1, Command1.Exception, EventLogEntryType.Warning)
                End If
            Next key

            Call PBar(4, 0, "")
            ' The Select maps key 1–6 to the fixed table numbers 40, 45, 50, 51, 55 and 60.
            For key = 1 To 6
                Select Case key
                    Case 1 : kmin = 40
                    Case 2 : kmin = 45
                    Case 3 : kmin = 50
                    Case 4 : kmin = 51
                    Case 5 : kmin = 55
                    Case 6 : kmin = 60
                End Select
                Com1 = "DELETE FROM " & "t_" & VB6.Format(kmin, "0000") _
                     & " WHERE tin000 = " & k _
                     & " AND int000 = 0"
                Command1.CommandType = ADODB.CommandTypeEnum.adCmdText
                Command1.CommandText = Com1
                If Command1.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                    Call Log(2, Command1.Exception, EventLogEntryType.Warning)
                End If
            Next key

            Call PBar(4, 0, "")
            ' Tables t_0100 to t_0105.
            For key = 100 To 105
                Com1 = "DELETE FROM " & "t_" & VB6.Format(key, "0000") _
                     & " WHERE tin000 = " & k _
                     & " AND int000 = 0"
                Command1.CommandType = ADODB.CommandTypeEnum.adCmdText
                Command1.CommandText = Com1
                If Command1.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                    Call Log(3, Command1.Exception, EventLogEntryType.Warning)
                End If
            Next key

            Call PBar(4, 0, "")
            ' The Select maps key 1–4 to the tables 200, 201, 202 and 205.
            For key = 1 To 4
                Select Case key
                    Case 1 : kmin = 200
                    Case 2 : kmin = 201
                    Case 3 : kmin = 202
                    Case 4 : kmin = 205
                End Select
                Com1 = "DELETE FROM " & "t_" & VB6.Format(kmin, "0000") _
                     & " WHERE tin000 = " & k _
                     & " AND int000 = 0"
                Command1.CommandType = ADODB.CommandTypeEnum.adCmdText
                Command1.CommandText = Com1
                If Command1.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                    Call Log(4, Command1.Exception, EventLogEntryType.Warning)
                End If
            Next key
        Next k

        Call PBar(4, 0, "")

        Call PBar(1, 0, "")
        Call Beep()
        ' The message reuses the button caption, so its wording follows whatever
        ' Command_Renamed(40) shows.
        Call MessageBox.Show(frm.Command_Renamed(40).Text & "しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Exit Sub
    End Sub

    '******************************************************************************
    Public Function S100Upd(ByRef Q000F As Q000F, ByRef frm As S100F) As Boolean
        ' Rewrites the page setup of every stored Excel workbook. Each t_1010 row with tin000 = 1
        ' is locked, and its t_1011 blob ima010 is written to a temp file and opened in Excel.
        ' Every sheet gets the chosen zoom, and the workbook is saved and read back into the blob.
        ' The t_1010 loop and its updates run inside one transaction, while the Excel objects are
        ' released in the outer Finally.
        Dim Data_Class As New Common.Data
        Dim AdoRs As New ADODB_Processing.Recordset
        Dim tBookExcel_Sheet As Object

        Dim intEndVal As Short
        ' The option selects the mode. Mode 0 applies the numeric ratio as Zoom, and mode 1 fits
        ' each sheet to one page.
        Dim intPageMode As Short = Option_Value_Get(frm.Option41)
        Dim dblPageRatio As Object = frm._NumericUpDown_41.Value

        Dim wTblN As Byte
        Dim wTblS As Integer
        Dim strSQL As String
        Dim strFile1 As String   '//20120330

        Dim AdoRsc(1) As ADODB.Recordset
        Dim AdoSt As ADODB.Stream

        Try
            ' Excel is created late-bound through COM. If this fails, the outer Catch returns
            ' False before any transaction has begun.
            frm.tAppExcel = VB.CreateObject("Excel.Application")
            frm.tBooksExcel = frm.tAppExcel.Workbooks

            Call PBar(-1, 3, frm.Command_Renamed(41).Text & "中")
            Call PBar(4, 0, "")

            Try  '===================================================================================================
                ' The Finally of this Try chooses rollback or commit from Q000F_CyuShi. Every
                ' early Return False below sets the flag first, so any failure rolls back all rows
                ' updated so far.
                My.Settings.ADODB_ConnectionClass.BeginTrans() '//20110418
                strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = 1 ORDER BY tin000,int000"
                If AdoRs.Open(My.Settings.ADODB_ConnectionClass, AdoRsc(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try
                        If AdoRs.MoveFirst(AdoRsc(0)) = True Then
                            ' The loop also ends when Q000F_CyuShi becomes True between rows,
                            ' whether set by a failure here or by other code.
                            While ((AdoRsc(0).EOF = False) And (My.Settings.Q000F_CyuShi = False))    '//20120329
                                wTblN = AdoRsc(0).Fields("tin000").Value
                                wTblS = AdoRsc(0).Fields("int000").Value
                                ' Each t_1010 row is locked before its t_1011 record is touched.
                                ' If the lock fails, the whole batch stops and is rolled back.
                                If Data_Class.Lock(My.Settings.ADODB_ConnectionClass, "t_1010", wTblN, wTblS) = True Then
                                    If IsDBNull(AdoRsc(0).Fields("vch010").Value) = False Then
                                        strSQL = AdoRsc(0).Fields("vch010").Value
                                        Q000F.VSE(0).Text = strSQL & " 更新中"
                                    End If

                                    strSQL = SQL_SELECT_FROM("t_1011") _
                                           & " WHERE tin000 = " & AdoRsc(0).Fields("tin000").Value _
                                           & " AND int000 = " & AdoRsc(0).Fields("int000").Value
                                    If AdoRs.Open(My.Settings.ADODB_ConnectionClass, AdoRsc(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                        Try
                                            If (AdoRsc(1).BOF = False) And (AdoRsc(1).EOF = False) Then

                                                ' The temp file is named from int000, so record 125
                                                ' becomes "125-0.xls" under the temp folder's
                                                ' Manufacturer\ProductName subfolder. The same path
                                                ' is used to write, open and reload the file.
                                                strFile1 = AdoRsc(1).Fields("int000").Value.ToString & "-0.xls"

                                                'Ver.2.0.0.6
                                                If IsDBNull(AdoRsc(1).Fields("ima010").Value) = False Then
                                                    ' The blob goes through a temp file because Excel
                                                    ' opens workbooks from a path. It is read back from
                                                    ' the same file after Excel has saved it.
                                                    AdoSt = New ADODB.Stream : AdoSt.Type = ADODB.StreamTypeEnum.adTypeBinary : AdoSt.Open()
                                                    AdoSt.Write(AdoRsc(1).Fields("ima010").Value)
                                                    AdoSt.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile1, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)

                                                    frm.tBookExcel = frm.tBooksExcel.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile1)

                                                    ' Alerts are turned off so that Save and Close do
                                                    ' not stop on Excel prompts. The previous setting is
                                                    ' kept in intEndVal.
                                                    intEndVal = frm.tBookExcel.Application.DisplayAlerts
                                                    frm.tBookExcel.Application.DisplayAlerts = False
                                                    For Each tBookExcel_Sheet In frm.tBookExcel.Worksheets
                                                        With tBookExcel_Sheet.PageSetup
                                                            ' For fit-to-page, Zoom must be False, or Excel
                                                            ' ignores FitToPagesTall and FitToPagesWide. Any
                                                            ' mode other than 0 or 1 leaves the page setup
                                                            ' unchanged.
                                                            Select Case intPageMode
                                                                Case 0
                                                                    .Zoom = dblPageRatio
                                                                Case 1
                                                                    .Zoom = False
                                                                    .FitToPagesTall = 1
                                                                    .FitToPagesWide = 1
                                                            End Select
                                                        End With
                                                        ' Stopping partway still saves the workbook and
                                                        ' writes it back to the record. The outer loop then
                                                        ' ends with the flag set, so the transaction is
                                                        ' rolled back.
                                                        If My.Settings.Q000F_CyuShi = True Then                          '//20120329
                                                            Exit For
                                                        End If
                                                    Next
                                                    frm.tBookExcel.Save()
                                                    Try
                                                        frm.tBookExcel.Close(False)
                                                    Catch ex As Exception
                                                        Call Log(1, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        Call MRComObject(frm.tBookExcel)
                                                    End Try

                                                    ' LoadFromFile replaces the stream contents with the
                                                    ' saved file. Read(-1), which is adReadAll, then
                                                    ' returns all of its bytes for the field.
                                                    AdoSt.LoadFromFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile1)
                                                    AdoRsc(1).Fields("ima010").Value = AdoSt.Read(-1)

                                                End If

                                                ' An update that fails has its pending change
                                                ' cancelled before the batch is stopped.
                                                If AdoRs.Update(AdoRsc(1)) = True Then
                                                Else
                                                    Call Log(2, AdoRs.Exception, EventLogEntryType.Warning)
                                                    AdoRs.CancelUpdate(AdoRsc(1))
                                                    My.Settings.Q000F_CyuShi = True                                      '//20120330
                                                    Return False
                                                End If
                                            Else
                                                Call Log(3, "BOF or EOF", EventLogEntryType.Warning)
                                                My.Settings.Q000F_CyuShi = True                                              '//20120329
                                                Return False
                                            End If
                                        Catch ex As Exception
                                            Call Log(4, ex.Message, EventLogEntryType.Error)
                                            My.Settings.Q000F_CyuShi = True                                                  '//20120329
                                            Return False
                                        Finally
                                            ' AdoSt can still refer to a stream from an earlier
                                            ' row when this row's blob is null. The State check
                                            ' keeps an already closed stream from being closed
                                            ' again.
                                            If AdoSt IsNot Nothing AndAlso AdoSt.State = ADODB.ObjectStateEnum.adStateOpen Then AdoSt.Close()
                                            AdoRs.Close(AdoRsc(1))
                                        End Try
                                    Else
                                        Call Log(5, AdoRs.Exception, EventLogEntryType.Warning)
                                        My.Settings.Q000F_CyuShi = True                                                  '//20120330
                                        Return False
                                    End If

                                    ' A failed unlock is only logged. The row's update stands and
                                    ' the loop goes on to the next row.
                                    If Data_Class.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", wTblN, wTblS) = True Then
                                    Else
                                        Call Log(6, Data_Class.Exception, EventLogEntryType.Warning)
                                    End If
                                Else
                                    Call Log(7, Data_Class.Exception, EventLogEntryType.Warning)
                                    My.Settings.Q000F_CyuShi = True                                                  '//20120330
                                    Return False
                                End If
                                AdoRsc(0).MoveNext()
                            End While
                        End If    ' //End If     'MoveFirst
                    Catch ex As Exception
                        Call Log(8, ex.Message, EventLogEntryType.Error)      '//20120423
                        My.Settings.Q000F_CyuShi = True                                          '//20120330
                        Return False
                    Finally
                        AdoRs.Close(AdoRsc(0))
                    End Try
                Else     'AdoRs Open()
                    Call Log(9, AdoRs.Exception, EventLogEntryType.Warning)
                    My.Settings.Q000F_CyuShi = True                                                  '//20120330
                    Return False
                End If   'AdoRs Open()
            Catch ex As Exception
                Call Log(10, ex.Message, EventLogEntryType.Error)  '//20120423
                My.Settings.Q000F_CyuShi = True                                                  '//20120330
                Return False
            Finally
                ' Commits only when nothing stopped the batch, and only then sets Q000F's
                ' DialogResult to OK.
                If My.Settings.Q000F_CyuShi = True Then  '//20120330
                    My.Settings.ADODB_ConnectionClass.RollbackTrans()  '//20110418
                Else  '//20120330
                    My.Settings.ADODB_ConnectionClass.CommitTrans()  '//20110418
                    Q000F.DialogResult = DialogResult.OK
                End If  '//20120330
            End Try
        Catch ex As Exception
            Call Log(11, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Releases the workbook, then the Workbooks collection, then the Excel application.
            ' Each step has its own Try, so one failed release does not skip the others.
            If frm.tBookExcel Is Nothing Then
            Else
                Try
                    frm.tBookExcel.Close(False)
                Catch ex As Exception
                    Call Log(12, ex.Message, EventLogEntryType.Error)
                Finally
                    Call MRComObject(frm.tBookExcel)
                End Try
            End If

            If frm.tBooksExcel Is Nothing Then
            Else
                Try
                    frm.tBooksExcel.Close()
                Catch ex As Exception
                    Call Log(13, ex.Message, EventLogEntryType.Error)
                Finally
                    Call MRComObject(frm.tBooksExcel)
                End Try
            End If

            If frm.tAppExcel Is Nothing Then
            Else
                Try
                    frm.tAppExcel.Quit()
                Catch ex As Exception
                    Call Log(14, ex.Message, EventLogEntryType.Error)
                Finally
                    Call MRComObject(frm.tAppExcel)
                End Try
            End If
        End Try

        ' Reached whenever no step returned early. If Q000F_CyuShi was raised from outside during
        ' the loop, the work was rolled back but True is still returned.
        Return True

    End Function

    '******************************************************************************
    Public Sub S100Ini(ByRef frm As S100F)

        Dim intCou As Short
        Dim tblMax As Integer

        ' Fills the four combo groups from s_0001, one lookup table number per group. Slots 0–9
        ' use 36, 10–14 use 32, 15–19 use 31 and 20–24 use 37. These are the same numbers S100Dat
        ' uses as wItmN for the vch, dat, mon and tex fields.
        tblMax = 36
        Call S100IniSub(frm, intCou, tblMax, 0, 9)

        tblMax = 32
        Call S100IniSub(frm, intCou, tblMax, 10, 14)

        tblMax = 31
        Call S100IniSub(frm, intCou, tblMax, 15, 19)

        tblMax = 37
        Call S100IniSub(frm, intCou, tblMax, 20, 24)

    End Sub

    '******************************************************************************
    Public Sub S100IniSub(ByRef frm As S100F, ByRef intCou As Short, ByVal lngTbl As Integer, ByVal int1 As Short, ByVal int2 As Short)

        Dim i As Short
        Dim strSQL As String
        Dim AdoRs As New ADODB_Processing.Recordset
        Dim AdoRsc(0) As ADODB.Recordset
        Dim cAdd As ComboItem

        ' intCou is ByRef and reset on each call, so after S100Ini it holds only the row count of
        ' the last group.
        intCou = 0

        '//20111118
        For i = int1 To int2
            ' Every combo in the range first gets "表示しない" with Number 0, so index 0 always means
            ' no selection. S100Get, S100Put and S100Dat rely on this.
            cAdd = New ComboItem
            cAdd.Text = "表示しない"
            cAdd.Number = 0
            frm.Combo(i + 600).Items.Add(cAdd)
        Next i

        ' Reads the lookup rows for this group number, sorted by int001, which becomes each
        ' entry's Number.
        strSQL = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = 0 AND int000 = " & CStr(lngTbl) & " ORDER BY int001"
        If AdoRs.Open(My.Settings.ADODB_ConnectionClass, AdoRsc(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If AdoRs.MoveFirst(AdoRsc(0)) = True Then
                    ' Entries are only appended and never cleared, so this routine expects to run
                    ' once per form instance.
                    While ((AdoRsc(0).EOF = False) And (AdoRsc(0).BOF = False))
                        intCou = intCou + 1

                        '//20120914
                        For i = int1 To int2
                            ' Each lookup row is added to every combo in the range, so all combos
                            ' of one group offer the same list in the same order.
                            cAdd = New ComboItem
                            cAdd.Text = AdoRsc(0).Fields("vch010").Value
                            cAdd.Number = AdoRsc(0).Fields("int001").Value
                            'Ver.2.0.0.4
                            frm.Combo(i + 600).Items.Add(cAdd)
                        Next i

                        AdoRsc(0).MoveNext()
                    End While
                End If    ' //End If     'MoveFirst
            Catch ex As Exception
                ' A read error is only logged. The combos keep the entries added before the error.
                Call Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                AdoRs.Close(AdoRsc(0))
            End Try
        Else     'AdoRs Open()
            Call Log(2, AdoRs.Exception, EventLogEntryType.Warning)
        End If   'AdoRs Open()

    End Sub

    '******************************************************************************
    Public Function S100Dat(ByRef Q000F As Q000F, ByRef frm As S100F) As Boolean

        ' Copies the chosen lookup values into every t_0020 row. For each row and each selected
        ' combo slot, it finds the matching record in the slot's table t_0031, t_0032, t_0036 or
        ' t_0037. That record's value column goes into the t_0020 field named after the slot. All
        ' rows are updated inside one transaction that is rolled back on any failure.
        Dim Data_Class As New Common.Data
        Dim AdoRs As New ADODB_Processing.Recordset

        Dim wItmN As Short
        Dim wTblN As Byte
        Dim wTblS As Integer
        Dim strSQL As String
        Dim strBuf As String

        Dim strData As String
        Dim strItem As String
        Dim cGet As ComboItem

        Dim AdoRsc(1) As ADODB.Recordset

        Dim strUpd As String = ""

        Try
            Call PBar(-1, 3, frm.Command_Renamed(60).Text & "中")
            Call PBar(4, 0, "")

            ' The current combo choices are written to the registry first. The batch below reads
            ' them back from there, so it uses what the form shows even if S100Put was never
            ' called.
            For k As Short = 0 To 24             '//20120821
                Select Case (k)
                    Case 0 To 9
                        strItem = "vch" & VB6.Format(k + 10, "000")
                    Case 10 To 14
                        strItem = "dat" & VB6.Format(k, "000")
                    Case 15 To 19
                        strItem = "mon" & VB6.Format(k - 5, "000")
                    Case 20 To 24
                        strItem = "tex" & VB6.Format(k - 10, "000")
                End Select

                If frm.Combo(k + 600).SelectedIndex > 0 Then
                    cGet = frm.Combo(k + 600).SelectedItem
                    strData = (cGet.Number)
                Else
                    strData = ""
                End If

                If VB.Len(strData) = 0 Then
                    strData = "-"
                End If
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\list", strItem, strData)

            Next k

            Try
                My.Settings.ADODB_ConnectionClass.BeginTrans() '//20110418
                ' All of t_0020 is opened with a dynamic, optimistic cursor because its fields are
                ' assigned and updated in place.
                strSQL = SQL_SELECT_FROM("t_0020")     '//20120330
                If AdoRs.Open(My.Settings.ADODB_ConnectionClass, AdoRsc(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If AdoRs.MoveFirst(AdoRsc(0)) = True Then
                            While ((AdoRsc(0).EOF = False) And (My.Settings.Q000F_CyuShi = False))     '//20120330
                                wTblN = AdoRsc(0).Fields("tin000").Value
                                wTblS = AdoRsc(0).Fields("int000").Value

                                If Data_Class.Lock(My.Settings.ADODB_ConnectionClass, "t_0020", wTblN, wTblS) = True Then

                                    ' A null name is shown as an empty string in the progress
                                    ' label.
                                    strUpd = If(IsDBNull(AdoRsc(0).Fields("vch010").Value), "", AdoRsc(0).Fields("vch010").Value)
                                    Q000F.VSE(0).Text = strUpd & " 更新中"

                                    For k As Short = 0 To 24                             '//20120330
                                        Select Case (k)
                                            ' Each slot gives both the source table and the target
                                            ' field. For example, k = 12 gives wItmN = 32 and
                                            ' strItem = "dat012", so the value is looked up in
                                            ' t_0032.
                                            Case 0 To 9 : wItmN = 36 : strItem = "vch" & VB6.Format(k + 10, "000")
                                            Case 10 To 14 : wItmN = 32 : strItem = "dat" & VB6.Format(k, "000")
                                            Case 15 To 19 : wItmN = 31 : strItem = "mon" & VB6.Format(k - 5, "000")
                                            Case 20 To 24 : wItmN = 37 : strItem = "tex" & VB6.Format(k - 10, "000")
                                        End Select

                                        strData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\list", strItem, Nothing)
                                        If strData = "-" Then
                                            strData = ""
                                        End If
                                        ' A slot with no stored choice ("-" or missing) leaves the
                                        ' row's field unchanged.
                                        If VB.Len(strData) = 0 Then
                                        Else
                                            ' The source record must share this row's tin000 and
                                            ' int000, have tin001 = 0, and have int001 equal to
                                            ' the chosen Number. Val turns the stored text into
                                            ' that number.
                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(wItmN, "0000")) _
                                                   & " WHERE tin000 = " & wTblN _
                                                   & " AND int000 = " & wTblS _
                                                   & " AND tin001 = 0" _
                                                   & " AND int001 = " & Val(strData)
                                            If AdoRs.Open(My.Settings.ADODB_ConnectionClass, AdoRsc(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                                Try
                                                    If (AdoRsc(1).EOF = False) And (AdoRsc(1).BOF = False) Then
                                                        ' Choose takes index wItmN − 29, so 31 gives
                                                        ' "mon010", 32 gives "dat010", 36 gives "vch010" and
                                                        ' 37 gives "tex010". The value is read from that
                                                        ' column of the source table.
                                                        AdoRsc(0).Fields(strItem).Value = AdoRsc(1).Fields(Choose(wItmN - 30 + 1, "tin010", "mon010", "dat010", "sin010", "int010", "ima010", "vch010", "tex010", "rea010")).Value  '//20110202
                                                    Else  '//20111110
                                                        ' When no source record exists, the field is cleared
                                                        ' by its name prefix. Money becomes 0, dates become
                                                        ' DBNull, and vch or tex text becomes an empty
                                                        ' string.
                                                        strBuf = Left(strItem, 3)                             '//20111110
                                                        Select Case strBuf
                                                            Case "tin", "mon", "sin"
                                                                AdoRsc(0).Fields(strItem).Value = 0
                                                            Case "int", "rea"                                              '//20111110
                                                                AdoRsc(0).Fields(strItem).Value = 0
                                                            Case "dat"
                                                                AdoRsc(0).Fields(strItem).Value = System.DBNull.Value
                                                            Case "ima"
                                                            Case "vch", "tex"
                                                                AdoRsc(0).Fields(strItem).Value = ""
                                                        End Select
                                                    End If
                                                Catch ex As Exception
                                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                                    My.Settings.Q000F_CyuShi = True                                              '//20120330
                                                    Return False
                                                Finally
                                                    AdoRs.Close(AdoRsc(1))
                                                End Try
                                            Else
                                                Call Log(2, AdoRs.Exception, EventLogEntryType.Warning)
                                                My.Settings.Q000F_CyuShi = True                                              '//20120330
                                                Return False
                                            End If
                                        End If
                                    Next

                                    ' The row is written once, after all 25 slots have been
                                    ' applied to it.
                                    If AdoRs.Update(AdoRsc(0)) = True Then
                                    Else
                                        Call Log(3, AdoRs.Exception, EventLogEntryType.Warning)
                                        AdoRs.CancelUpdate(AdoRsc(0))
                                        My.Settings.Q000F_CyuShi = True                                              '//20120330
                                        Return False
                                    End If

                                    If Data_Class.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", wTblN, wTblS) = True Then
                                    Else
                                        Call Log(4, Data_Class.Exception, EventLogEntryType.Warning)
                                    End If
                                Else
                                    Call Log(5, Data_Class.Exception, EventLogEntryType.Warning)
                                    My.Settings.Q000F_CyuShi = True                                              '//20120330
                                    Return False
                                End If
                                AdoRsc(0).MoveNext()
                            End While
                        End If    ' //End If     'MoveFirst
                    Catch ex As Exception
                        Call Log(6, ex.Message, EventLogEntryType.Error)
                        My.Settings.Q000F_CyuShi = True                                              '//20120330
                        Return False
                    Finally
                        AdoRs.Close(AdoRsc(0))
                    End Try
                Else     'AdoRs Open()
                    Call Log(7, AdoRs.Exception, EventLogEntryType.Warning)
                    My.Settings.Q000F_CyuShi = True                                              '//20120330
                    Return False
                End If   'AdoRs Open()
            Catch ex As Exception
                Call Log(8, ex.Message, EventLogEntryType.Error)
                My.Settings.Q000F_CyuShi = True                                              '//20120330
                Return False
            Finally
                ' Same closing rule as S100Upd. A set flag rolls back every row changed so far,
                ' and otherwise the work is committed and Q000F gets DialogResult OK.
                If My.Settings.Q000F_CyuShi = True Then  '//20120330
                    My.Settings.ADODB_ConnectionClass.RollbackTrans()  '//20110418
                Else  '//20120330
                    My.Settings.ADODB_ConnectionClass.CommitTrans()  '//20110418
                    Q000F.DialogResult = DialogResult.OK
                End If  '//20120330
            End Try
        Catch ex As Exception
            Call Log(9, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
        End Try

        Return True     '//20120330

    End Function

    '******************************************************************************
    Public Function S100Chk(ByRef frm As S100F) As Boolean
        ' Each of the two groups of ten boxes, TextBox 500–509 and 510–519, must contain at least
        ' one non-empty box. Flag stays -1 only when all ten are empty. The check stops and
        ' returns False at the first group that fails.
        Dim ii As Short
        Dim jj As Short
        Dim Flag As Short

        For ii = 0 To 1
            Flag = -1
            For jj = 0 To 9
                If Len(frm.TextBox(500 + ii * 10 + jj).Text) <> 0 Then
                    Flag = 0
                End If
            Next jj

            If Flag = -1 Then
                Call Beep()
                Call MessageBox.Show("その他　区分の設定は必ず１つ以上設定してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                S100Chk = False
                Exit Function
            End If
        Next ii
        S100Chk = True
    End Function

End Module
