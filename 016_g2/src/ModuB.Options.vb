' Holds actions started from the E900F dialog, plus a helper that writes an empty Excel workbook
' to disk. OLE_NewFile drives Excel through late-bound COM, saves a new workbook under the temp
' folder and then closes and releases each Excel object it obtained. Option_01 reads the active
' row of the work form's spread and finds or creates the linked record number for it. It writes
' that number into the row's int012 field, closes the dialog and reselects the matching ListView
' item. Option_02 confirms unsaved edits, closes the dialog, shows P100F for a step derived from
' lngRec, then reopens E300F or E400F.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module ModuB
    Public Function OLE_NewFile(ByRef frm As Object, ByRef strFile As String) As Boolean
        'Returns:     True for success, else False (error)
        'Purpose:     Creates a new file
        '************************************************
        Dim xls_ApplicationClass As Object = Nothing
        Dim xls_WorkbooksClass As Object = Nothing
        Dim xls_WorkbookClass As Object = Nothing
        Dim sc As Short
        Dim STX_AppDate As String
        'Error handler
        Try
            ' CreateObject binds late, so every member call below is resolved at run time and no
            ' Excel interop reference is needed.
            xls_ApplicationClass = CreateObject("Excel.Application")
            xls_WorkbooksClass = xls_ApplicationClass.Workbooks
            xls_WorkbookClass = xls_WorkbooksClass.Add
            ' The current DisplayAlerts value is kept so it can be restored after SaveAs. Alerts
            ' are switched off so an existing file is overwritten without a prompt.
            sc = xls_WorkbookClass.Application.DisplayAlerts
            xls_WorkbookClass.Application.DisplayAlerts = False
            xls_WorkbookClass.Windows(1).DisplayGridlines = False
            xls_WorkbookClass.Windows(1).DisplayHeadings = False
            ' The second SaveAs argument is Excel's FileFormat code, chosen by Excel_Version. The
            ' target path is the temp folder, then Manufacturer, then ProductName, then strFile,
            ' so those folders must already exist or SaveAs throws.
            If Excel_Version >= 12 Then
                xls_WorkbookClass.SaveAs(System.IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, 56)
            Else
                xls_WorkbookClass.SaveAs(System.IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, -4143)
            End If
            xls_WorkbookClass.Application.DisplayAlerts = sc
        Catch ex0 As Exception
            '失敗した場合、クローズ
            STX_AppDate = ex0.Message
            ' Return False does not skip the Finally block, so Excel is still closed and released
            ' after a failure.
            GlobB.Log(4, STX_AppDate, EventLogEntryType.Error)
            Return False
        Finally
            ' Cleanup runs from the innermost object outward: workbook, then the Workbooks
            ' collection, then the application. Each step has its own Try so one failing Close or
            ' Quit does not stop the later releases.
            If xls_WorkbookClass IsNot Nothing Then
                Try
                    ' Close(False) discards changes. The file already exists from SaveAs, and this
                    ' avoids a save prompt.
                    xls_WorkbookClass.Close(False)
                Catch ex1 As Exception
                    STX_AppDate = ex1.Message
                    GlobB.Log(1, STX_AppDate, EventLogEntryType.Error)
                Finally
                    ' MRComObject runs in Finally so the reference is released even when Close
                    ' throws.
                    MRComObject(xls_WorkbookClass)
                End Try
            End If
            If xls_WorkbooksClass IsNot Nothing Then
                Try
                    xls_WorkbooksClass.Close()
                Catch ex2 As Exception
                    STX_AppDate = ex2.Message
                    GlobB.Log(2, STX_AppDate, EventLogEntryType.Error)
                Finally
                    MRComObject(xls_WorkbooksClass)
                End Try
            End If
            If xls_ApplicationClass IsNot Nothing Then
                Try
                    xls_ApplicationClass.Quit()
                Catch ex3 As Exception
                    STX_AppDate = ex3.Message
                    GlobB.Log(3, STX_AppDate, EventLogEntryType.Error)
                Finally
                    MRComObject(xls_ApplicationClass)
                End Try
            End If
        End Try
        ' True is reached only when the Try block finished without an exception.
        Return True
    End Function
    Public Sub Option_01(ByRef frmE900 As E900F, ByRef frmWork As Object)
        Dim ModuC As New g2.Common.Data
        Dim RS001 As g2.ADODB_Processing.Recordset = New g2.ADODB_Processing.Recordset
        Dim RSA001() As ADODB.Recordset = New ADODB.Recordset(0) {Nothing}
        Dim ListViewItemA As ModuB.GridColumn_Parameter
        Dim SprTA001 As FarPoint.Win.Spread.FpSpread = Nothing
        Dim intYear As Short                                                                                'h26/10/30 選択YEAR
        Dim intListView As Short                                                                            'h26/10/30 リストビュー・アイテム
        Dim strRow As Integer
        Dim intCol As Integer
        Dim int010 As String = ""
        Dim int011 As Integer
        Dim int012 As Integer
        Dim int002 As Integer
        Dim int001 As Integer
        Dim intListView2 As Short                                                                           'h26/10/30 リストビュー・アイテム
        Dim structT000F As T000F                                                                            'h26/11/04 
        Dim strSQL As String                                                                                'h26/11/04 
        Dim strList As String
        Dim SC As SplitContainer
        Dim LV As ListView

        'INIT
        ListViewItemA = New GridColumn_Parameter
        ' The selected index of VSIT(0) picks the tab page. Its controls are looked up by name,
        ' e.g. index 2 gives "SplitContainer2" and, inside Panel2, "ListView2".
        intYear = CInt(frmE900.frm.VSIT(0).SelectedIndex)                                                   'h26/10/30
        SC = frmE900.frm.TabControl1.TabPages(intYear).Controls("SplitContainer" & intYear.ToString)
        LV = SC.Panel2.Controls("ListView" & intYear.ToString)
        ' Panel1.Tag holds the grid number. Its parity chooses the spread: even uses FpSpread1,
        ' odd uses FpSpread2 on E410F. On E310F an odd number sets no spread.
        intListView = CInt(frmWork.Panel1.Tag)                                                              'h26/10/30
        Select Case frmWork.Name
            Case "E310F" '見出F
                Select Case intListView Mod 2
                    Case 0
                        SprTA001 = frmWork.FpSpread1
                    Case 1
                End Select
            Case "E410F" '内訳F
                Select Case intListView Mod 2
                    Case 0
                        SprTA001 = frmWork.FpSpread1
                    Case 1
                        SprTA001 = frmWork.FpSpread2
                End Select
        End Select
        strRow = SprTA001.ActiveSheet.ActiveRowIndex
        ' The last row of the sheet is the empty row for adding entries. It has no details yet, so
        ' the action is refused there.
        If strRow = SprTA001.Sheets(0).RowCount - 1 Then
            Beep()                                                                                          'h27/11/10
            MessageBox.Show("新規追加行です。明細を作成してから実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' GridArray_Get fills ListViewItemA, whose lngTbl, bytKub and lngRec later identify the
        ' table and row to update.
        Call frmWork.Frm.GridArray_Get(intListView, 0, ListViewItemA)                                       'h26/10/30
        ' Column 4 of the active row supplies int002, the last key in the update WHERE clause.
        int002 = CInt(SprTA001.Sheets(0).GetValue(strRow, 4))
        ' strList becomes a vbCr-delimited list of the selected items' names without their first
        ' character. For example, selected "K5" and "K12" give vbCr & "5" & vbCr & "12" & vbCr.
        strList = vbCr
        For Each LVItem As ListViewItem In LV.Items
            If LVItem.Selected = True Then
                strList = strList & Mid(LVItem.Name, 2) & vbCr
            End If
        Next

        ' int001 works as a flag: -1 means no record number has been settled yet, 0 means int011
        ' holds one.
        int001 = -1
        ' Columns are found by DataField rather than position, so the lookups keep working if the
        ' column order changes.
        For intCol = 0 To SprTA001.Sheets(0).ColumnCount - 1
            If SprTA001.Sheets(0).Columns(intCol).DataField = "tex010" Then
                int010 = SprTA001.Sheets(0).GetValue(strRow, intCol)
                Exit For
            End If
        Next
        For intCol = 0 To SprTA001.Sheets(0).ColumnCount - 1
            If SprTA001.Sheets(0).Columns(intCol).DataField = "int012" Then
                int012 = SprTA001.Sheets(0).GetValue(strRow, intCol)
                Exit For
            End If
        Next
        ' An existing int012 is reused only if a ListView item with that number is present.
        ' Otherwise a record is chosen or created below.
        If int012 > 0 Then
            For Each LVItem As ListViewItem In LV.Items
                If CInt(Mid(LVItem.Name, 2)) = int012 Then
                    int011 = int012
                    int001 = 0
                    Exit For
                End If
            Next
        End If

        If int001 = -1 Then

            '月報TBLにデータがあるか判定
            structT000F = New T000F
            ' T000Sho fills structT000F. If intCancel is not 0, int001 stays -1 and the method
            ' ends with a beep.
            Call T000B.T000Sho(structT000F, 101, 1, 0, 0, frmWork)
            If structT000F.intCancel = 0 Then
                ' A kind of 101 means an existing record was picked, and its lngRec is used
                ' directly. Any other kind leads to the creation path.
                If structT000F.bytKub(0) = 101 Then
                    int011 = structT000F.lngRec(0)
                    int001 = 0
                Else
                    '★T_0010を参照しMAX+１で月報を追加する
                    strSQL = "SELECT int001 FROM t_0010 WHERE tin000 = " & frmWork.intTool & " AND int000 = " & frmWork.lngUID & " ORDER BY int001"
                    If RS001.Open(My.Settings.ADODB_ConnectionClass, RSA001(0), strSQL) Then
                        Try
                            If RS001.MoveLast(RSA001(0)) Then
                                int011 = RSA001(0).Fields("int001").Value
                            End If
                        Catch ex As Exception
                            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                        Finally
                            Call RS001.Close(RSA001(0))
                        End Try
                    Else
                        Call GlobB.Log(2, RS001.Exception, EventLogEntryType.Warning)
                    End If
                    ' In VB, + binds tighter than &, so intTool + 10 is added as a number before
                    ' concatenation. For example, intTool 3 gives "tin000 = 13".
                    strSQL = "SELECT int001 FROM t_0010 WHERE tin000 = " & frmWork.intTool + 10 & " AND int000 = " & frmWork.lngUID & " ORDER BY int001"
                    If RS001.Open(My.Settings.ADODB_ConnectionClass, RSA001(0), strSQL) Then
                        Try
                            If RS001.MoveLast(RSA001(0)) Then
                                ' int011 ends as the larger of the two maxima, for tool codes
                                ' intTool and intTool + 10, before it is passed to E000Mei.
                                If RSA001(0).Fields("int001").Value > int011 Then
                                    int011 = RSA001(0).Fields("int001").Value
                                End If
                            End If
                        Catch ex As Exception
                            Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                        Finally
                            Call RS001.Close(RSA001(0))
                        End Try
                    Else
                        Call GlobB.Log(4, RS001.Exception, EventLogEntryType.Warning)
                    End If
                    'h27/04/13 
                    'すべてにロックをかけたため
                    '月報ダイヤログからロックをはずす
                    '只し！！！
                    'ユーザーが複数のがめんにて月報を共有するならロックをはずせない
                    My.Settings.Q000F_Action = 7
                    Call E000B.E000Mei(frmE900.frm, 101, structT000F.bytKub(0), structT000F.lngRec(0), int011, int010)      'h26/10/30 追加
                    int001 = 0
                    ' The lock on the t_1010 row chosen in the dialog is released after E000Mei. A
                    ' failed unlock is only logged and does not stop the update.
                    If ModuC.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", structT000F.bytKub(0), structT000F.lngRec(0)) = True Then
                    Else
                        Call GlobB.Log(5, ModuC.Exception, EventLogEntryType.Warning)
                    End If
                    Call E000B.E000Set(frmE900.frm, 10, 0, Nothing)
                    frmE900.frm.intChange = -1
                End If
            End If
            structT000F = Nothing
        End If
        If int001 = 0 Then
            ' The table name comes from lngTbl padded to four digits, e.g. 310 gives "t_0310". The
            ' tool code is intTool + 20, added numerically as above.
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(ListViewItemA.lngTbl, "0000")) _
                   & " WHERE tin000 = " & frmWork.intTool + 20 _
                   & " AND int000 = " & frmWork.lngUID _
                   & " AND tin001 = " & ListViewItemA.bytKub _
                   & " AND int001 = " & ListViewItemA.lngRec _
                   & " AND int002 = " & int002.ToString
            ' The recordset is opened with optimistic locking so the fetched row can be edited and
            ' written back with Update.
            If RS001.Open(My.Settings.ADODB_ConnectionClass, RSA001(0), strSQL, , ADODB.LockTypeEnum.adLockOptimistic) Then
                Try
                    ' If no row matches, nothing is written, but the dialog still closes below.
                    If Not RSA001(0).BOF And Not RSA001(0).EOF Then
                        RSA001(0).Fields("int012").Value = int011
                        If RS001.Update(RSA001(0)) Then
                        Else
                            Call GlobB.Log(6, RS001.Exception, EventLogEntryType.Warning)
                            ' CancelUpdate drops the pending edit so the recordset is not left in
                            ' edit mode before Close.
                            Call RS001.CancelUpdate(RSA001(0))
                        End If
                    End If
                Catch ex As Exception
                    Call GlobB.Log(7, ex.Message, EventLogEntryType.Error)
                Finally
                    Call RS001.Close(RSA001(0))
                End Try
            Else
                Call GlobB.Log(8, RS001.Exception, EventLogEntryType.Warning)
            End If
            ' Both the work form and its parent are marked as changed so the new int012 value is
            ' treated as unsaved.
            frmWork.intChange = True
            frmWork.frm.intChange = True
            frmE900.intCancel = 0
            frmE900.Close()
            intListView2 = -1
            ' Only the item whose number equals int011 stays selected. Kind_Put converts that
            ' item's ninth subitem text into the value checked below.
            For Each LVItem As ListViewItem In LV.Items
                If CInt(Mid(LVItem.Name, 2)) = int011 Then
                    intListView2 = Kind_Put(LVItem.SubItems(8).Text)                                                      'h26/11/04 1 START 1 4
                    LVItem.Selected = True
                Else
                    LVItem.Selected = False
                End If
            Next

            If intListView2 <> -1 Then
                'h26/11/04START
                Call E000B.E000Mnu(frmE900.frm, 1, 10, 0, 0, 0)         'h26/11/18 10:明細   10
                ' frmE900 is already closed, so the selection list is handed to any E900F form
                ' still open.
                For Each F As Object In My.Application.OpenForms
                    If F.Name = "E900F" Then
                        F.intTok = 1
                        F.strTok = strList
                    End If
                Next
                'h26/11/04END
            Else
                Beep()
            End If
        Else
            Beep()
        End If

    End Sub
    Public Sub Option_02(ByRef frmE900 As E900F, ByRef frmWork As Object)
        Dim Step1_ As Short

        ' Unsaved changes trigger a Yes/No prompt whose result goes into Q000F_Action. With no
        ' changes, 6 is stored directly so the same check below passes.
        If frmWork.intChange = True Then                                                                    '保存
            Beep()
            My.Settings.Q000F_Action = MessageBox.Show("修正されています。保存してから実行しますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Else
            My.Settings.Q000F_Action = 6
        End If
        ' 6 is the value of DialogResult.Yes, so this branch runs on Yes or when nothing was
        ' changed.
        If My.Settings.Q000F_Action = 6 Then                                                                'h26/11/10
            ' \ binds tighter than Mod, and Mod tighter than +. For example, lngRec 1234567 gives
            ' 1234 Mod 100 = 34, plus 9 = 43.
            Step1_ = CShort(frmWork.lngRec \ 1000 Mod 100 + 9)
            frmE900.intCancel = 0
            frmE900.Close()
            Dim frmP100 As New P100F
            Call P100B.P100Sho(frmP100, frmE900.frm, Step1_)
            If frmP100.intCancel = 0 Then
            End If
            frmP100 = Nothing
            ' The parent form's name decides which screen is reopened with argument 1. Any other
            ' name reopens nothing.
            Select Case frmWork.frm.Name
                Case "E300F"
                    Dim frmE300 As New E300F
                    Call E300B.E300Sho(frmE300, frmE900.frm, 1)
                Case "E400F"
                    Dim frmE400 As New E400F
                    Call E400B.E400Sho(frmE400, frmE900.frm, 1)
            End Select
        End If
    End Sub
End Module
