''' <summary>
''' A window that shows a tree of numbered nodes next to an Excel instance, and switches between a
''' view mode and an edit mode through the Option_Renamed buttons. Choosing button 1 takes a
''' database lock on the record, sets intLoc to -1 and reloads the data with mark 20. Choosing
''' button 0 writes the work back, calls M060OleUpd if the sheet changed, and releases the lock. The
''' Excel events set intChange and intSheetChange, which decide how much is saved when edit mode
''' ends. On close, the window placement goes into My.Settings and the Excel objects are closed and
''' released in a fixed order.
''' </summary>
Friend Class M060F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared WithEvents so that SheetChange can raise the change flags; it is set to Nothing
    ''' after Quit.
    ''' </summary>
    Public WithEvents mAppExcel As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Late-bound workbook collection; it is closed and released after mBookExcel, in both
    ''' FormClosed and the edit-mode exit.
    ''' </summary>
    Public mBooksExcel As Object
    Public mBookExcel As Object
    Private WithEvents ec As FarPoint.Win.Spread.CellType.GeneralEditor
    Dim Spread As FarPoint.Win.Spread.FpSpread
    Public intCancel As Short
    ''' <summary>
    ''' Change flag: 0 means no change, and -1 is set by SheetChange or WorkbookBeforeSave in either
    ''' mode.
    ''' </summary>
    Public intChange As Short
    ''' <summary>
    ''' Lock flag: -1 while this form holds the record lock in edit mode, 0 otherwise; every intMark
    ''' choice below (20 or 0) reads it.
    ''' </summary>
    Public intLoc As Short
    Public intMode As Short
    Public bytKub As Byte
    Public lngTbl As Integer
    Public lngRec As Integer
    Public lngUser As Integer = 1000000
    Public intInd As Short
    Public intFind As Short
    Public frm As g2.N100F
	Public frmM900 As g2.M900F
    Public intID As Integer
	''' <summary>
	''' Set at the end of Shown, so the tree is not rebuilt by option changes that fire while the
	''' form is still loading.
	''' </summary>
	Public blnShown As Boolean
    ''' <summary>
    ''' Set in FormClosed before any workbook is closed, so that mAppExcel_WorkbookBeforeClose stops
    ''' cancelling the close.
    ''' </summary>
    Public blnClose As Boolean
    Public strFile As String
    Public lng004 As Integer
    Public strName As String
    ''' <summary>
    ''' Set to -1 only for changes made in edit mode; it triggers the Excel save and M060OleUpd when
    ''' edit mode ends.
    ''' </summary>
    Public intSheetChange As Short
    Public CheckArray() As Integer
    ''' <summary>
    ''' ReDim Preserve keeps the existing elements and sets the upper bound to intInd, so intInd = 4
    ''' gives five elements.
    ''' </summary>
    Public Sub CheckArray_ReDim(ByVal intInd As Short)
        ReDim Preserve CheckArray(intInd)
    End Sub
    ''' <summary>
    ''' Counts elements, not the upper bound: after CheckArray_ReDim(4) this returns 5.
    ''' </summary>
    Public Function CheckArray_Count() As Integer
        CheckArray_Count = CheckArray.Count()
    End Function
    Public Property t_2065_int001_Count As Integer
    ''' <summary>
    ''' The Try body only assigns True; if an exception is caught, it is logged, shown with the form
    ''' caption as a prefix, and the result is False.
    ''' </summary>
    Public Function TableAdapter_Update() As Boolean
        Try
            TableAdapter_Update = True
        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)
            MessageBox.Show(Me.Text & Chr(13) & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TableAdapter_Update = False
        End Try
    End Function
    ''' <summary>
    ''' Late-bound scan of the open forms; the first form named M900F gets its first radio button
    ''' checked, and the scan stops there.
    ''' </summary>
    Private Sub M060F_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Dim InstanceField As Object
        For Each InstanceField In My.Application.OpenForms
            If InstanceField.Name = "M900F" Then
                InstanceField.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next InstanceField
    End Sub
    ''' <summary>
    ''' Passes the five menu flags ByRef, so any values M060Mnu writes to them reach the caller.
    ''' </summary>
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short) 'NO127
		Call M060Mnu(Me, mn0, mn1, mn2, mn3, mn4) 'NO127
    End Sub 'NO127
    ''' <summary>
    ''' Placement is restored only for a Normal window state; the saved state is then applied in
    ''' every case.
    ''' </summary>
    Private Sub M060F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.M060F_WindowState = FormWindowState.Normal Then
            If My.Settings.M060F_Location = Nothing Then
                Me.Location = New Point(0, 0)
                ' Default is the top-left corner, one third of the working width after reserving
                ' 140 pixels, at full height; a 1920-wide area gives (1920-140)/3 = 593.33, stored
                ' as 593.
                Me.Size = New Size((SystemInformation.WorkingArea.Width - 140) / 3, SystemInformation.WorkingArea.Height)
            Else
                ' If Screen_Check rejects the saved point, the same default placement is used as
                ' when nothing was saved.
                If Screen_Check(My.Settings.M060F_Location.X, My.Settings.M060F_Location.Y) Then
                    Me.Location = My.Settings.M060F_Location
                    Me.Size = My.Settings.M060F_Size
                Else
                    Me.Location = New Point(0, 0)
                    Me.Size = New Size((SystemInformation.WorkingArea.Width - 140) / 3, SystemInformation.WorkingArea.Height)
                End If
            End If
        End If
        Me.WindowState = My.Settings.M060F_WindowState
        ' Initial flags: no change recorded and not in edit mode, because intLoc keeps its default
        ' of 0.
        intCancel = -1
        intChange = 0
        intFind = -1
    End Sub
    Private Sub M060F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a visible form asks M060Fun, and its return value decides whether the close is
        ' cancelled.
        If Me.Visible Then
            eventArgs.Cancel = M060Fun(Me)
        End If
    End Sub
    Private Sub M060F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only in Normal state, so maximized or minimized bounds never overwrite
        ' the restored size.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.M060F_Location = Me.Location
            My.Settings.M060F_Size = Me.Size
        End If
        My.Settings.M060F_WindowState = Me.WindowState
        My.Settings.Save()
        Me.blnClose = True
        If Not mBooksExcel Is Nothing Then
            Try
                ' Turns off Excel prompts so that the closes below do not stop on a dialog.
                mBooksExcel.Application.DisplayAlerts = False
            Catch ex As Exception
                Call Log(1, ex.Message, EventLogEntryType.Error)
            Finally
            End Try
        End If
        If Not mAppExcel Is Nothing Then
            Try
                mAppExcel.ActiveWorkbook.Saved = False
            Catch ex As Exception
                Call Log(2, ex.Message, EventLogEntryType.Error)
            Finally
            End Try
        End If
        If Not mBookExcel Is Nothing Then
            Try
                ' Each Excel step has its own Try, so one failure does not skip the rest; log
                ' codes 1 to 5 show which step failed, and each Finally releases the COM reference
                ' even when Close throws.
                mBookExcel.Close(False)
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                Call MRComObject(mBookExcel)
            End Try
        End If
        If Not mBooksExcel Is Nothing Then
            Try
                mBooksExcel.Close()
            Catch ex As Exception
                Call Log(4, ex.Message, EventLogEntryType.Error)
            Finally
                Call MRComObject(mBooksExcel)
            End Try
        End If
        If Not mAppExcel Is Nothing Then
            Try
                ' Master_Close_Object is called only when not in edit mode (intLoc = 0), before
                ' Quit.
                If intLoc = 0 Then
                    Call Master_Close_Object(mAppExcel)
                End If
                mAppExcel.Quit()
                mAppExcel = Nothing
            Catch ex As Exception
                Call Log(5, ex.Message, EventLogEntryType.Error)
            Finally
                ' Runs whether or not Quit succeeded.
                Call MRComID(intID)
            End Try
        End If
    End Sub
    Private Sub TreeView_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterCollapse
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node 'NO89
        Dim Index As Short = TreeView.GetIndex(eventSender)
        ' M060TreGak receives the node name with a mode: 0 on collapse, 1 on expand, 2 on select.
        Call M060TreGak(Me, Node.Name, 0)
    End Sub
    Private Sub TreeView_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterExpand
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node 'NO89
        Dim Index As Short = TreeView.GetIndex(eventSender)
		Dim intMark As Byte 'NO111
        Call M060TreGak(Me, Node.Name, 1)
        If intLoc = -1 Then
            intMark = 20 'NO111
        Else
            intMark = 0 'NO111
        End If
        ' Loads the expanded node's children with mode 1, using mark 20 in edit mode and 0
        ' otherwise.
        Call M060Tre(Me, 1, intMark, Node.Name) 'NO111 'NO104
    End Sub
    Private Sub TreeView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TreeView.MouseUp
        Dim Index As Short = TreeView.GetIndex(eventSender)
        ' Left clicks do nothing here; a right click records the tree index and makes this form
        ' N100F.actFrm.
        Select Case eventArgs.Button
            Case System.Windows.Forms.MouseButtons.Left
            Case System.Windows.Forms.MouseButtons.Right
                intInd = Index
                N100F.actFrm = Me 'NO100
        End Select
    End Sub
    Private Sub TreeView_AfterSelect(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
        Dim Index As Short = TreeView.GetIndex(eventSender)
        Call M060TreGak(Me, Node.Name, 2)
        Dim intMark As Byte '20030603
        If intLoc = -1 Then
            intMark = 20 '20030603
        Else
            intMark = 0 '20030603
        End If
        ' Mid drops the leading "T" of the node name, so "T123" gives record 123; CLng throws on a
        ' name whose remainder is not numeric.
        Call M060Ole(Me, intMark, bytKub, lngTbl, lngRec, CLng(Mid(Node.Name, 2))) '20030603
    End Sub
    Private Sub Option_Renamed_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option_Renamed.CheckedChanged
        ' CheckedChanged fires for both the cleared and the newly checked button, so only the
        ' checked one goes on.
        If eventSender.Checked Then
            Dim Index As Short = Option_Renamed.GetIndex(eventSender)
            Dim objMst As New Common.Master
            Select Case Option_Value_Get(Option_Renamed)
                Case 0
                    ' Leaving edit mode does work only if this form holds the lock.
                    If intLoc = -1 Then
                        If intChange = -1 Then
                            ' The sheet changed in edit mode: save the active workbook, then
                            ' close, release and quit Excel, in the same order as FormClosed.
                            If intSheetChange = -1 Then
                                If Not mBooksExcel Is Nothing Then
                                    Try
                                        mBooksExcel.Application.DisplayAlerts = False
                                    Catch ex As Exception
                                        Call Log(1, ex.Message, EventLogEntryType.Error)
                                    Finally
                                    End Try
                                End If
                                If Not mAppExcel Is Nothing Then
                                    Try
                                        ' Saved is set to True before Save, and DisplayAlerts is
                                        ' already off, so the save runs without a prompt.
                                        mAppExcel.ActiveWorkbook.Saved = True
                                        mAppExcel.ActiveWorkbook.Save()
                                    Catch ex As Exception
                                        Call Log(2, ex.Message, EventLogEntryType.Error)
                                    Finally
                                    End Try
                                End If
                                If Not mBookExcel Is Nothing Then
                                    Try
                                        mBookExcel.Close(False)
                                    Catch ex As Exception
                                        Call Log(3, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(mBookExcel)
                                    End Try
                                End If
                                If Not mBooksExcel Is Nothing Then
                                    Try
                                        mBooksExcel.Close()
                                    Catch ex As Exception
                                        Call Log(4, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(mBooksExcel)
                                    End Try
                                End If
                                If Not mAppExcel Is Nothing Then
                                    Try
                                        mAppExcel.Quit()
                                        mAppExcel = Nothing
                                    Catch ex As Exception
                                        Call Log(5, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComID(intID)
                                    End Try
                                End If
                                ' Excel data is written back through M060OleUpd only when a file
                                ' name is set; its result is not checked.
                                If Len(strFile) > 0 Then
                                    If M060OleUpd(Me, 20, bytKub, lngTbl, lngRec, lng004) Then
                                    End If
                                End If
                            End If
                            intSheetChange = 0
                            ' Write-back chain: delete mark 0, copy 20 into 0, delete mark 20,
                            ' then close and reopen through S000Cls/S000Opn; each step runs only
                            ' if the one before returned True.
                            If M060DelDat(Me, 0, bytKub, lngTbl, lngRec) Then
                                If M060PutDat(Me, 20, 0, bytKub, lngTbl, lngRec) Then
                                    If M060DelDat(Me, 20, bytKub, lngTbl, lngRec) Then
                                        If S000Cls() Then
                                            If S000Opn(Nothing) Then
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' Nothing changed, so only the mark 20 rows are removed.
                            If M060DelDat(Me, 20, bytKub, lngTbl, lngRec) Then
                            End If
                        End If
                        ' Unlock runs even if the chain above failed; lngTbl = 65 gives the table
                        ' name "t_0065".
                        Call objMst.UnLock(My.Settings.ADODB_ConnectionClass, "t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(lngTbl, "0000"), bytKub, lngRec)
                        intChange = 0
                        intLoc = 0
                    End If
                    ' View mode: no check boxes and no context menu on the tree.
                    TreeView.Item(0).CheckBoxes = False
                    TreeView.Item(0).ContextMenuStrip = Nothing
                Case 1
                    ' The same table name as the unlock; a failed lock leaves intLoc at 0.
                    If objMst.Lock(My.Settings.ADODB_ConnectionClass, "t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(lngTbl, "0000"), bytKub, lngRec) Then
                        ' intLoc is set before the data calls, which receive this form.
                        intLoc = -1
                        If M060DelDat(Me, 20, bytKub, lngTbl, lngRec) Then
                            If M060GetDat(Me, 0, 20, bytKub, lngTbl, lngRec) Then
                                If S000Cls() Then
                                    If S000Opn(Nothing) Then
                                    End If
                                End If
                            End If
                        End If
                        TreeView.Item(0).CheckBoxes = True
                        ' Edit mode shows check boxes and attaches the N100F.p10 context menu.
                        TreeView.Item(0).ContextMenuStrip = N100F.p10
                    Else
                        ' Checking button 0 fires this handler again with Case 0; since intLoc is
                        ' still 0, only the view-mode tree settings are applied.
                        Option_Renamed(0).Checked = True
                    End If
            End Select
            If blnShown Then
                Dim intMark As Byte '20030603
                If intLoc = -1 Then
                    intMark = 20 '20030603
                Else
                    intMark = 0 '20030603
                End If
                ' After any switch, once the form has been shown, the tree is cleared and rebuilt
                ' from root "T0" with the mark for the new mode.
                TreeView.Item(0).Nodes.Clear()
                Call M060Tre(Me, 0, intMark, "T0") 'NO104
            End If
        End If
    End Sub
    Private Sub M060F_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Shown
        Dim objRec As New ADODB_Processing.Recordset
        Dim adoRst(2) As ADODB.Recordset
        Dim strSQL As String
        Dim strKey As String
        ' Finds the row for this machine, kind and record with int001 = 0; quotes in the machine
        ' name are doubled to keep the SQL literal intact.
        strSQL = SQL_SELECT_FROM("t_2069") _
            & " WHERE vch000 = '" & Replace(Environment.MachineName, "'", "''") & "'" _
            & " AND tin000 = " & bytKub _
            & " AND int000 = " & lngRec _
            & " AND int001 = 0"
        If objRec.Open(My.Settings.ADODB_ConnectionClass, adoRst(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' An empty result leaves the tree selection as it is.
                If Not adoRst(2).BOF And Not adoRst(2).EOF Then
                    strKey = "T" & adoRst(2).Fields("int010").Value.ToString
                    Dim p As System.Windows.Forms.TreeNode = Nothing
                    ' int010 becomes a key such as "T45"; selecting the node that M060TreSub finds
                    ' raises AfterSelect, which loads that node.
                    If M060TreSub(strKey, strKey, TreeView.Item(0).Nodes, p) Then
                        If Not IsNothing(p) Then
                            TreeView.Item(0).SelectedNode() = p
                        End If
                    End If
                End If
            Catch ex As Exception
                Call Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                objRec.Close(adoRst(2))
            End Try
        Else
            ' A failed open is logged as a warning only, and blnShown is still set below.
            Call Log(2, objRec.Exception, EventLogEntryType.Warning)
        End If
        Me.blnShown = True
    End Sub
    ''' <summary>
    ''' Keeps Excel workbooks from being closed through this handler until FormClosed has set
    ''' blnClose.
    ''' </summary>
    Private Sub mAppExcel_WorkbookBeforeClose(ByVal Wb As Object, ByRef Cancel As Boolean)
        If Not blnClose Then
            Cancel = True
        End If
    End Sub
    Private Sub TreeView_BeforeLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.BeforeLabelEdit
        Dim CancelEdit As Boolean = e.CancelEdit
        Dim Index As Short = TreeView.GetIndex(sender)
        ' Labels can be edited only in edit mode (button 1), and never on the node named "T-1";
        ' that node beeps.
        If Option_Value_Get(Option_Renamed) = 1 Then
            If CInt(Mid(TreeView.Item(Index).SelectedNode.Name, 2)) = -1 Then
                Beep()
                CancelEdit = True
            End If
        Else
            CancelEdit = True
        End If
        e.CancelEdit = CancelEdit
    End Sub
    Private Sub TreeView_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.AfterLabelEdit
        Dim CancelEdit As Boolean = e.CancelEdit
        Dim eLabel As String = e.Label
        Dim Index As Short = TreeView.GetIndex(sender)
        With TreeView.Item(Index).SelectedNode
            ' M060KaiNamCha returns True to reject the new label; e.Label is Nothing when the user
            ' made no change.
            CancelEdit = M060KaiNamCha(Me, .Name, eLabel)
        End With
        e.CancelEdit = CancelEdit
    End Sub
    Private Sub mAppExcel_SheetChange(ByVal Sh As Object, ByVal Target As Microsoft.Office.Interop.Excel.Range) Handles mAppExcel.SheetChange
        ' Any sheet edit marks the form as changed; it also sets the sheet flag only in edit mode.
        intChange = -1
        If intLoc = -1 Then
            intSheetChange = -1
        End If
    End Sub
    ''' <summary>
    ''' A save started from Excel counts as a change in the same way as a sheet edit.
    ''' </summary>
    Private Sub mAppExcel_WorkbookBeforeSave(ByVal Wb As Object, ByVal SaveAsUI As Boolean, ByRef Cancel As Boolean)
        intChange = -1
        If intLoc = -1 Then
            intSheetChange = -1
        End If
    End Sub
    Private Sub M060F_LocationChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.LocationChanged
        If Option_Value_Get(Option_Renamed) = 1 Then
            If Not mAppExcel Is Nothing Then
                ' Form pixels are scaled by 0.75 (72 points per 96 pixels) to place Excel just
                ' right of the form: Left 0 and Width 600 give Excel Left 450.
                mAppExcel.Left = (Me.Left + Me.Width) * 0.75
                mAppExcel.Top = Me.Top * 0.75
                mAppExcel.Height = Me.Height * 0.75
            End If
        End If
    End Sub
    Private Sub M060F_SizeChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.SizeChanged
        ' Keeps Excel next to the form on resize, as LocationChanged does, but only in edit mode.
        If Option_Value_Get(Option_Renamed) = 1 Then
            If Not mAppExcel Is Nothing Then
                mAppExcel.Left = (Me.Left + Me.Width) * 0.75
                mAppExcel.Top = Me.Top * 0.75
                mAppExcel.Height = Me.Height * 0.75
            End If
        End If
    End Sub
End Class
