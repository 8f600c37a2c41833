' Three routines behind the T000F and T000 screens share the same ADODB open/update/close pattern
' and log every failure through GlobB.Log with a numbered code. T000LstGak records, per machine
' and tree node, which list entry was chosen, and does this inside a lock. T000Kei asks the user
' to confirm before contracting the selected list entry or cancelling its contract. T000Out reads
' the tool's output settings and drives Excel through COM. It fills a workbook with T000OutGet and
' T000OutOut, saves it to the temp folder and then always releases the COM objects.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Partial Module T000B
    Public Sub T000LstGak(ByRef frm As Object, ByRef strTreKey As String, ByRef strLstKey As String)
        Dim cFRM As g2.Common.Tool = New g2.Common.Tool
        Dim cnn As ADODB.Connection = Nothing
        Dim rs As New g2.ADODB_Processing.Recordset()

        Dim intRec(1) As ADODB.Recordset

        Dim strTables As String = ""
        Dim strWhere As String
        Dim strSQL As String = ""

        ' bytHTani is the mode from frm.intData(). It picks the lock table (strSQL) and the data
        ' table (strTables). It also decides where intTani comes from: in mode 0 it is the form's
        ' tool number, and in mode 1 it is the second character of strTreKey.
        Dim bytHTani As Short
        Dim intTani As Short

        bytHTani = frm.intData()
        Select Case bytHTani
            Case 0
                intTani = frm.intTool
                strSQL = "t_0000"
                strTables = "t_0009"
            Case 1
                ' For example, a strTreKey of "K21234" gives intTani = 2 here, and later int000 =
                ' 1234 from the third character onward.
                intTani = Mid(strTreKey, 2, 1)
                strSQL = "t_1000"
                strTables = "t_1009"
        End Select

        '隠し項目
        Select Case frm.Name
            Case "T000F"
                cnn = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cnn = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' The read-modify-write below runs only while the lock on (strSQL, intTani) is held. The
        ' Finally block releases the lock on every path out of the Try, including exceptions.
        If cFRM.Lock(cnn, strSQL, intTani) Then
            Try
                ' Rows are keyed by machine name, unit and tree key, so each workstation keeps its
                ' own choice for each node.
                strWhere = ModuB.SQL_SELECT_FROM(strTables) _
                         & " WHERE vch000 = '" & System.Environment.MachineName() & "'" _
                         & " AND tin000 = " & intTani _
                         & " AND int000 = " & Mid(strTreKey, 3)

                If rs.Open(cnn, intRec(1), strWhere, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        With intRec(1)
                            ' If a row exists, only int010 is overwritten with the numeric part of
                            ' strLstKey. If there is none, a full row is inserted with sin010
                            ' starting at 0.
                            If Not .BOF And Not .EOF Then
                                .Fields("int010").Value = CInt(Mid(strLstKey, 3))

                                ' A failed Update is cancelled so that the pending change is not
                                ' left on the recordset before it is closed.
                                If Not rs.Update(intRec(1)) Then
                                    GlobB.Log(1, rs.Exception, EventLogEntryType.Warning)
                                    rs.CancelUpdate(intRec(1))
                                End If
                            Else
                                If rs.AddNew(intRec(1)) Then
                                    .Fields("vch000").Value = System.Environment.MachineName()
                                    .Fields("tin000").Value = intTani
                                    .Fields("int000").Value = CInt(Mid(strTreKey, 3))
                                    .Fields("sin010").Value = 0
                                    .Fields("int010").Value = CInt(Mid(strLstKey, 3))

                                    If Not rs.Update(intRec(1)) Then
                                        GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
                                        rs.CancelUpdate(intRec(1))
                                    End If
                                Else
                                    GlobB.Log(3, rs.Exception, EventLogEntryType.Warning)
                                End If
                            End If
                        End With
                    Catch e As Exception
                        GlobB.Log(4, e.Message(), EventLogEntryType.Error)
                    Finally
                        rs.Close(intRec(1))
                    End Try
                Else
                    GlobB.Log(5, rs.Exception, EventLogEntryType.Warning)
                End If
            Catch e As Exception
                GlobB.Log(6, e.Message(), EventLogEntryType.Error)
            Finally
                If Not cFRM.UnLock(cnn, strSQL, intTani) Then
                    GlobB.Log(7, cFRM.Exception(), EventLogEntryType.Warning)
                End If
            End Try
        Else
            GlobB.Log(8, cFRM.Exception(), EventLogEntryType.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only after the user answers Yes to one of the two prompts and the follow-up
    ''' step succeeds. Every error or No answer returns False.
    ''' </summary>
    Public Function T000Kei(ByRef frm As T000F) As Boolean
        Dim mrs As New g2.ADODB_Processing.Recordset()
        Dim itmListItem As ListViewItem
        Dim lstListView As ListView
        Dim Rec_Yag(0) As ADODB.Recordset

        Dim strWhere As String

        lstListView = frm.ListView(0)

        ' Reset to 0 so that the check after the loop can tell whether a prompt was ever shown.
        ' MessageBox results are never 0, so any answer makes it non-zero.
        My.Settings.Q000F_Action = 0

        ' Only the first selected item is handled, because of the Exit For. The numeric key is
        ' taken from the item's Name starting at the third character.
        For Each itmListItem In lstListView.Items
            If itmListItem.Selected Then
                strWhere = ModuB.SQL_SELECT_FROM("t_0020") _
                         & " WHERE tin000 = " & frm.intTool _
                         & " AND int000 = " & Mid(itmListItem.Name, 3)

                If mrs.Open(My.Settings.ADODB_ConnectionClass, Rec_Yag(0), strWhere, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        With Rec_Yag(0)
                            ' If no t_0020 row matches, no prompt is shown, the action stays 0,
                            ' and the user gets the "nothing selected" warning.
                            If Not .BOF And Not .EOF Then
                                ' tin010 = 0 is treated as not yet contracted, and the prompt
                                ' offers to contract. Any other value is treated as contracted,
                                ' and the prompt offers to cancel.
                                If .Fields("tin010").Value = 0 Then
                                    My.Settings.Q000F_Action = MessageBox.Show(itmListItem.Text & "の入札データを契約します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                                    Select Case My.Settings.Q000F_Action
                                        Case DialogResult.Yes
                                            ' The chosen key is handed back through frm.lngKID,
                                            ' and the form is closed, so the caller reads the
                                            ' choice from the form.
                                            frm.lngKID = CInt(Mid(itmListItem.Name, 3))

                                            frm.Close()
                                        Case DialogResult.No
                                            Return False
                                    End Select
                                Else
                                    My.Settings.Q000F_Action = MessageBox.Show(itmListItem.Text & "は既に契約済です。契約解除しますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                                    Select Case My.Settings.Q000F_Action
                                        Case DialogResult.Yes
                                            ' Cancelling the contract resets tin010 to 0 on the
                                            ' same dynamic, optimistic recordset.
                                            .Fields("tin010").Value = 0

                                            If Not mrs.Update(Rec_Yag(0)) Then
                                                GlobB.Log(1, mrs.Exception(), EventLogEntryType.Warning)
                                                mrs.CancelUpdate(Rec_Yag(0))

                                                Return False
                                            End If
                                        Case DialogResult.No
                                            Return False
                                    End Select
                                End If
                            End If
                        End With
                    Catch e As Exception
                        GlobB.Log(2, e.Message(), EventLogEntryType.Error)

                        Return False
                    Finally
                        mrs.Close(Rec_Yag(0))
                    End Try
                Else
                    GlobB.Log(3, mrs.Exception(), EventLogEntryType.Warning)

                    Return False
                End If

                Exit For
            End If
        Next itmListItem

        ' Still 0 means either that no item was selected or that the selected item had no row.
        If My.Settings.Q000F_Action = 0 Then
            Beep()
            MessageBox.Show("ファイルが選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Every return here is False. Success is reported by setting Q000F.DialogResult to OK, and
    ''' failure text goes into strException.
    ''' </summary>
    Public Function T000Out(ByRef Q000F As Q000F, ByRef frm As T000F, ByRef strException As String) As Boolean
        Dim cmd As New g2.adodb_processing.Command
        Dim rs As New g2.adodb_processing.Recordset
        Dim intRec(1) As ADODB.Recordset

        Dim strWhere As String
        Dim bytForm As Byte
        Dim lngCnt As Integer, shtVisible As Short

        ' Reads the tool's header row, where int000 and int001 are both 0. tin010 becomes the form
        ' type passed to T000OutOut.
        strWhere = ModuB.SQL_SELECT_FROM("t_0010") _
                 & " WHERE tin000 = " & frm.intTool _
                 & " AND int000 = 0 AND int001 = 0"

        If rs.Open(My.Settings.ADODB_ConnectionClass, intRec(0), strWhere, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                With intRec(0)
                    If Not .BOF And Not .EOF Then
                        bytForm = CByte(.Fields("tin010").Value)
                        lngCnt = CInt(.Fields("int010").Value)
                        ' shtVisible is set to -1 only when the settings row exists. Without that
                        ' row, no Excel work is done and the function returns with strException
                        ' untouched.
                        shtVisible = -1
                    End If
                End With
            Catch e As Exception
                GlobB.Log(1, e.Message(), EventLogEntryType.Error)

                strException = e.Message

                Return False
            Finally
                rs.Close(intRec(0))
            End Try
        Else
            GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)

            strException = rs.Exception()

            Return False
        End If

        If shtVisible = -1 Then

            ' Excel is started late-bound through COM, and alerts are switched off so that sheet
            ' deletes and SaveAs do not stop to show dialogs.
            frm.tAppExcel = CreateObject("Excel.Application")
            frm.tBooksExcel = frm.tAppExcel.Workbooks
            frm.tBookExcel = frm.tBooksExcel.Add
            Dim SaveDisplayAlerts As Short = frm.tBookExcel.Application.DisplayAlerts
            frm.tBookExcel.Application.DisplayAlerts = False

            If Not (frm.tBookExcel Is Nothing) Then
                ' Sheet 1 is deleted repeatedly until only one sheet is left in the new workbook.
                Do While frm.tBookExcel.Worksheets.Count > 1
                    frm.tSheetExcel = frm.tBookExcel.Worksheets(1)
                    frm.tSheetExcel.Delete()
                Loop
            End If

            ' The page counter and ItemArray are reset before each export so that no data from an
            ' earlier run carries over.
            My.Settings.PrintPage = 0
            ReDim ItemArray(0)

            If T000OutGet(frm, strException) Then
                ' The file named by frm.strFile is opened from the temp folder under Manufacturer
                ' and ProductName. That is the same folder where temp.xls is saved later.
                frm.cBookExcel = frm.tBooksExcel.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)

                If T000OutOut(Q000F, frm, bytForm, strException) Then
                    ' After filling, the last sheet is removed if more than one sheet is present.
                    If frm.tBookExcel.Worksheets.Count > 1 Then
                        frm.tSheetExcel = frm.tBookExcel.Worksheets(frm.tBookExcel.Worksheets.Count)
                        frm.tSheetExcel.Delete()
                    End If

                    ' The file-format code passed to SaveAs depends on the installed Excel
                    ' version, from version 12 up versus older. The file name temp.xls is the same
                    ' in both branches.
                    If ModuB.Excel_Version >= 12 Then
                        frm.tBookExcel.SaveAs(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls", 56)
                    Else
                        frm.tBookExcel.SaveAs(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls", -4143)
                    End If

                    Q000F.DialogResult() = DialogResult.OK
                End If
            End If

            ' Each COM object is closed in its own Try, and it is released in that Try's Finally.
            ' A failing Close is logged but still lets the object be released and the later
            ' objects be cleaned up. Without this, Excel could be left running.
            If Not (frm.tBookExcel Is Nothing) Then
                Try
                    ' The workbook is closed without saving again, because SaveAs above has
                    ' already written the output.
                    frm.tBookExcel.Close(False)
                Catch e As Exception
                    GlobB.Log(3, e.Message(), EventLogEntryType.Error)
                Finally
                    MRComObject(frm.tBookExcel)
                End Try
            End If
            If Not (frm.tBooksExcel Is Nothing) Then
                Try
                    frm.tBooksExcel.Close()
                Catch e As Exception
                    GlobB.Log(4, e.Message(), EventLogEntryType.Error)
                Finally
                    MRComObject(frm.tBooksExcel)
                End Try
            End If

            If Not (frm.tAppExcel Is Nothing) Then
                Try
                    frm.tAppExcel.Quit()
                Catch e As Exception
                    GlobB.Log(5, e.Message(), EventLogEntryType.Error)
                Finally
                    MRComObject(frm.tAppExcel)
                End Try
            End If
        End If

        Return False
    End Function
End Module
