' Shows one record's rows in a FarPoint Spread grid and switches it between a read-only selection
' mode and a locked edit mode, driven by the Option_Renamed radio group. On load it restores the
' window placement and the per-record column widths and view order from an XML document held in
' settings. On close it writes those back and saves settings. Entering edit mode takes a lock
' through Common.Master and calls the M000 helpers with kind 20; leaving it updates the table
' adapter, calls the helpers again and releases the lock. intLoc and intChange use -1 for true and
' 0 for false and are shared by the handlers. bytKub, lngTbl and lngRec must be set before Load,
' because the XML key and the lock are built from them.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Xml

Friend Class M000F
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Declared WithEvents so that ec_DropDown receives its DropDown event. TDBGrid_EditModeOn
	''' assigns it from the grid's EditingControl, and only for command-type columns in edit mode.
	''' </summary>
	Private WithEvents ec As GeneralEditor

	''' <summary>
	''' The grid that raised the last qualifying EditModeOn; ec_DropDown reads its Tag and active
	''' column.
	''' </summary>
	Private Spread As FpSpread
	
	''' <summary>
	''' Set to -1 on Load.
	''' </summary>
	Public intCancel As Short
	''' <summary>
	''' -1 once any cell edit keystroke occurs and 0 after leaving edit mode; it decides whether
	''' leaving edit mode runs the full write-back chain.
	''' </summary>
	Public intChange As Short
	''' <summary>
	''' -1 while the record lock from Master.Lock is held, 0 otherwise; it also picks kind 20 or 0
	''' in the grid handlers.
	''' </summary>
	Public intLoc As Short
	Public intMode As Short
	
	Public bytKub As Byte
	Public lngTbl As Integer
	Public lngRec As Integer
	''' <summary>
	''' In TDBGrid_Change, an existing row whose column 2 value is below this threshold gets column
	''' 3 set to 1.
	''' </summary>
	Public lngUser As Integer = 1000000
	Public intInd As Short
	Public intFind As Short
	
	Public frm As N100F
	Public frmM900 As M900F
	
	Public blnShown As Boolean
	''' <summary>
	''' Indexed by the grid's Tag; each entry carries a Column array of GridColumn_Parameter that
	''' the handlers look up by active column index.
	''' </summary>
	Public GridArray() As Grid_Parameter
	''' <summary>
	''' ReDim Preserve makes the upper bound intInd, so GridArray_ReDim(2, 5) gives GridArray(0..2)
	''' and GridArray(2).Column(0..5); only the Column array of that one entry is resized.
	''' </summary>
	Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
		ReDim Preserve GridArray(intInd)
		ReDim Preserve GridArray(intInd).Column(intColumn)
	End Sub
	Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
		GridArray(intInd).Column(intColumn) = GCP
	End Sub
	Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
		GCP = GridArray(intInd).Column(intColumn)
	End Sub
	''' <summary>
	''' Uses the Count extension, so GridArray must have been sized by GridArray_ReDim first.
	''' </summary>
	Public Function GridArray_Count() As Integer
		GridArray_Count = GridArray.Count
	End Function
	Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
		GridArray_Column_Count = GridArray(intInd).Column.Count
	End Function
	
    Private _t_2000_int001_Count As Integer
    Public Property t_2000_int001_Count() As Integer
        Get
            t_2000_int001_Count = _t_2000_int001_Count
        End Get
        Set(ByVal Value As Integer)
            _t_2000_int001_Count = Value
        End Set
    End Property

    ''' <summary>
    ''' On success, AcceptChanges clears the row states after the database write. On any exception
    ''' the error is logged and shown, False is returned and AcceptChanges is skipped, so pending
    ''' rows stay pending.
    ''' </summary>
    Public Function TableAdapter_Update() As Boolean
        Try
            Me.T_2000_TableAdapter.Update(Me.T_2000_DataSet.t_2000)
            Me.T_2000_DataSet.t_2000.AcceptChanges()
            TableAdapter_Update = True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            MessageBox.Show(Me.Text + vbCr + ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TableAdapter_Update = False
        End Try
    End Function

    ''' <summary>
    ''' Each activation checks the first radio button of any open M900F, found by name through late
    ''' binding.
    ''' </summary>
    Private Sub M000F_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim frm As Object

        For Each frm In My.Application.OpenForms
            If frm.Name = "M900F" Then
                frm.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next frm

    End Sub

    ''' <summary>
    ''' The arguments are passed ByRef, so M000Mnu's changes to them reach the caller.
    ''' </summary>
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        M000Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub
    Private Sub M000F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intColumn As Integer
        Dim xmlDM As XmlDocument
        Dim xmlNode0 As XmlNode
        Dim xmlNode1 As XmlNode
        Dim xmlNode2 As XmlNode
        Dim xmlNode3 As XmlNode

        '位置・大きさの復元 
        If My.Settings.M000F_WindowState = FormWindowState.Normal Then
            ' For a Point setting, comparing with Nothing compares with (0,0), so a window saved
            ' at the top-left corner is also treated as unsaved and gets the default size.
            If My.Settings.M000F_Location = Nothing Then
                Me.Location = New Point(0, 0)
                ' The default fills the working area less 140 pixels in width; for example, a
                ' 1920-pixel working area gives a width of 1780.
                Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height) '親の大きさに達していないときは大きくする。
            Else
                ' The saved position is used only if Screen_Check accepts it; otherwise the same
                ' default as the unsaved case applies.
                If Screen_Check(My.Settings.M000F_Location.X, My.Settings.M000F_Location.Y) Then
                    Me.Location = My.Settings.M000F_Location
                    Me.Size = My.Settings.M000F_Size
                Else
                    Me.Location = New Point(0, 0)
                    Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height) '親の大きさに達していないときは大きくする。
                End If
            End If
        End If

        ' The saved state is applied in every case, while location and size were restored only
        ' when that state is Normal.
        Me.WindowState = My.Settings.M000F_WindowState

        Me._TDBGrid_0.AllowColumnMove = True

        '初期設定読込み
        xmlDM = My.Settings.M000F_FpSpread_Columns

        If Not IsNothing(xmlDM) Then
            For Each xmlNode0 In xmlDM.ChildNodes
                If xmlNode0.Name = "M000F" Then
                    For Each xmlNode1 In xmlNode0.ChildNodes
                        ' The key is built from the record identity; for example, bytKub 0, lngTbl
                        ' 2000 and lngRec 5 match the element "Spread-0-2000-5".
                        If xmlNode1.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each xmlNode2 In xmlNode1.ChildNodes
                                Select Case xmlNode2.Name
                                    Case "Spread0"
                                        For Each xmlNode3 In xmlNode2.ChildNodes
                                            ' The first letter selects the entry type. "Width" is
                                            ' five letters, so "Width3" gives column 3; "View" is
                                            ' four, so "View3" also gives 3. A View value is the
                                            ' view position passed to SetModelColumnForViewColumn
                                            ' for that model column.
                                            Select Case xmlNode3.Name.Substring(0, 1)
                                                Case "W"
                                                    intColumn = xmlNode3.Name.Substring(5)
                                                    _TDBGrid_0.Sheets(0).Columns(intColumn).Width = CInt(xmlNode3.InnerText)
                                                Case "V"
                                                    intColumn = xmlNode3.Name.Substring(4)
                                                    _TDBGrid_0.Sheets(0).SetModelColumnForViewColumn(CInt(xmlNode3.InnerText), intColumn)
                                            End Select
                                        Next xmlNode3
                                End Select
                            Next xmlNode2
                            ' Only the first matching key element and the first M000F element are
                            ' read.
                            Exit For
                        End If
                    Next xmlNode1
                    Exit For
                End If
            Next xmlNode0
        End If

        intCancel = -1
        intChange = 0

        Me._TDBGrid_0.VisualStyles = FarPoint.Win.VisualStyles.Off

    End Sub

    Private Sub M000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancel starts from the incoming value and is replaced by M000Fun's result only when the
        ' form is visible, so closing a hidden form is never vetoed here.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If Me.Visible Then

            Cancel = M000Fun(Me)

        End If
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub M000F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Dim blnExist As Boolean
        Dim intColumn As Integer
        Dim xmlDM As XmlDocument
        Dim xmlRoot As XmlElement
        Dim xmlNode0 As XmlNode
        Dim xmlNode1 As XmlNode
        Dim xmlNode2 As XmlNode
        Dim xmlNode3 As XmlNode
        Dim xmlElement As XmlElement
        Dim xmlElement0 As XmlElement
        Dim xmlElement1 As XmlElement
        Dim xmlDec As XmlDeclaration
        Dim Column As Column

        '位置・大きさの保存
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.M000F_Location = Me.Location
            My.Settings.M000F_Size = Me.Size
        End If
        My.Settings.M000F_WindowState = Me.WindowState

        '初期設定書込み
        xmlDM = My.Settings.M000F_FpSpread_Columns

        ' With no stored document, a full one is built: declaration, root M000F, the record key,
        ' Spread0, and a WidthN/ViewN pair for each column in the sheet.
        If IsNothing(xmlDM) Then
            xmlDM = New XmlDocument
            xmlDec = xmlDM.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlDM.AppendChild(xmlDec)  'Add the new node to the document.
            xmlRoot = xmlDM.CreateElement("M000F")
            xmlDM.AppendChild(xmlRoot)
            xmlElement = xmlDM.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
            xmlRoot.AppendChild(xmlElement)
            xmlElement0 = xmlDM.CreateElement("Spread0")
            xmlElement.AppendChild(xmlElement0)
            For Each Column In _TDBGrid_0.Sheets(0).Columns
                xmlElement1 = xmlDM.CreateElement("Width" & CStr(Column.Index))
                xmlElement0.AppendChild(xmlElement1)
                xmlElement1.InnerText = Column.Width.ToString
                xmlElement1 = xmlDM.CreateElement("View" & CStr(Column.Index))
                xmlElement0.AppendChild(xmlElement1)
                xmlElement1.InnerText = _TDBGrid_0.Sheets(0).GetViewColumnFromModelColumn(Column.Index).ToString
            Next Column
            My.Settings.M000F_FpSpread_Columns = xmlDM
        Else
            ' An existing document is updated in place. Only Width/View nodes already present
            ' under the matching key are rewritten; columns that have no node are not added here.
            For Each xmlNode1 In xmlDM.ChildNodes
                If xmlNode1.Name = "M000F" Then
                    For Each xmlNode2 In xmlNode1.ChildNodes
                        If xmlNode2.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each xmlNode3 In xmlNode2.ChildNodes
                                Select Case xmlNode3.Name
                                    Case "Spread0"
                                        For Each xmlNode0 In xmlNode3.ChildNodes
                                            Select Case xmlNode0.Name.Substring(0, 1)
                                                Case "W"
                                                    intColumn = xmlNode0.Name.Substring(5)
                                                    xmlNode0.InnerText = _TDBGrid_0.Sheets(0).Columns(intColumn).Width.ToString
                                                Case "V"
                                                    intColumn = xmlNode0.Name.Substring(4)
                                                    xmlNode0.InnerText = _TDBGrid_0.Sheets(0).GetViewColumnFromModelColumn(intColumn).ToString
                                            End Select
                                        Next xmlNode0
                                End Select
                            Next xmlNode3
                            ' blnExist marks that this record's key was found, so no new key
                            ' element is appended.
                            blnExist = True
                            Exit For
                        End If
                    Next xmlNode2
                    Exit For
                End If
            Next xmlNode1
            ' A record seen for the first time gets a new key element with every column's pair,
            ' appended under the document root.
            If Not blnExist Then
                xmlRoot = xmlDM.DocumentElement
                xmlElement = xmlDM.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
                xmlRoot.AppendChild(xmlElement)
                xmlElement0 = xmlDM.CreateElement("Spread0")
                xmlElement.AppendChild(xmlElement0)
                For Each Column In _TDBGrid_0.Sheets(0).Columns
                    xmlElement1 = xmlDM.CreateElement("Width" & CStr(Column.Index))
                    xmlElement0.AppendChild(xmlElement1)
                    xmlElement1.InnerText = Column.Width.ToString
                    xmlElement1 = xmlDM.CreateElement("View" & CStr(Column.Index))
                    xmlElement0.AppendChild(xmlElement1)
                    xmlElement1.InnerText = _TDBGrid_0.Sheets(0).GetViewColumnFromModelColumn(Column.Index).ToString
                Next Column
            End If
        End If

		' Persists the window placement, the window state and the column XML together.
		My.Settings.Save()

	End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being unchecked as well as the one being checked; the
    ''' early exit lets only the newly checked button run the switch.
    ''' </summary>
    Private Sub Option_Renamed_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Option_Renamed.CheckedChanged
        If Not eventSender.Checked Then Exit Sub

        ' This local bytKub shadows the field and holds the kind (20 or 0) for M000Mei; Me.bytKub
        ' stays the record identity.
        Dim bytKub As Byte
        Dim Master As Common.Master
        Dim pintIndex As Short = Option_Renamed.GetIndex(eventSender)
        '編集の位置づけ
        Master = New Common.Master
        ' Case 0 leaves edit mode. If changes were made, each step runs only when the one before
        ' it returned True: update the adapter, delete kind 0, put kind 20 into 0, delete kind 20,
        ' then S000Cls and S000Opn. Without changes, it only updates the adapter and deletes kind
        ' 20. The lock is released in both cases.
        Select Case Option_Value_Get(Option_Renamed)
            Case 0  '選択
                If intLoc = -1 Then
                    If intChange = -1 Then
                        If TableAdapter_Update() AndAlso M000DelDat(Me, 0, Me.bytKub, Me.lngTbl, Me.lngRec) Then
                            If M000PutDat(Me, 20, 0, Me.bytKub, Me.lngTbl, Me.lngRec) Then
                                If M000DelDat(Me, 20, Me.bytKub, Me.lngTbl, Me.lngRec) Then
                                    If S000Cls() Then
                                        If S000Opn(Nothing) Then
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        TableAdapter_Update()
                        If M000DelDat(Me, 20, Me.bytKub, Me.lngTbl, Me.lngRec) Then
                        End If
                    End If
                    With Master
                        ' The table name is lngTbl padded to four digits, so 2000 gives "t_2000"
                        ' and 5 gives "t_0005".
                        .UnLock(My.Settings.ADODB_ConnectionClass, "t_" + Microsoft.VisualBasic.Compatibility.VB6.Support.Format(lngTbl, "0000"), Me.bytKub, lngRec)
                    End With
                    intChange = 0
                    intLoc = 0
                End If
                ' Selection mode locks every column, turns auto sort on and removes the context
                ' menu.
                Me._TDBGrid_0.Sheets(0).Columns(0, Me._TDBGrid_0.Sheets(0).Columns.Count - 1).Locked = True
                Spread_AutoSort(Me._TDBGrid_0, True)
                Me._TDBGrid_0.ContextMenuStrip = Nothing

            Case 1  '編集

                ' Edit mode begins only if the lock succeeds. The rows are then fetched into kind
                ' 20, the columns are unlocked and the p03 menu is attached.
                If Master.Lock(My.Settings.ADODB_ConnectionClass, "t_" + Microsoft.VisualBasic.Compatibility.VB6.Support.Format(lngTbl, "0000"), Me.bytKub, lngRec) Then
                    intLoc = -1
                    If M000DelDat(Me, 20, Me.bytKub, lngTbl, lngRec) Then
                        If M000GetDat(Me, 0, 20, Me.bytKub, Me.lngTbl, Me.lngRec) Then
                            If S000Cls() Then
                                If S000Opn(Nothing) Then
                                End If
                            End If
                        End If
                    End If
                    Me._TDBGrid_0.Sheets(0).Columns(0, Me._TDBGrid_0.Sheets(0).Columns.Count - 1).Locked = False
                    Spread_AutoSort(Me._TDBGrid_0, False)
                    Me._TDBGrid_0.ContextMenuStrip = My.Forms.N100F.p03
                Else
                    ' If the lock fails, checking option 0 raises CheckedChanged again and runs
                    ' the selection branch.
                    Option_Renamed(0).Checked = True
                End If
        End Select
        ' blnShown keeps M000Mei from running for radio changes made before the form is first
        ' shown.
        If blnShown Then
            If intLoc = -1 Then
                bytKub = 20
            Else
                bytKub = 0
            End If
            M000Mei(Me, 0, bytKub, Me.bytKub, Me.lngTbl, Me.lngRec)
        End If

    End Sub

    Private Sub TDBGrid_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles _TDBGrid_0.CellClick
        ' A click in column 0 switches the sheet to extended selection; any other column switches
        ' it back to normal editing.
        If e.Column = 0 Then
            sender.Sheets(0).OperationMode = OperationMode.ExtendedSelect
        Else
            sender.Sheets(0).OperationMode = OperationMode.Normal
        End If

    End Sub

    Private Sub TDBGrid_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles _TDBGrid_0.Change
        Dim intInd As Integer
        Dim bytKub As Byte
        Dim GCP As GridColumn_Parameter

        ' The last row labelled "*" is the new-row line. Editing it fills column 0 with the
        ' column's kind plus the mode kind, for example 1 + 20 = 21 in edit mode. It also fills
        ' column 1 with lngRec and column 2 with the next counter value, then adds the row to the
        ' data source.
        If e.Row = sender.ActiveSheet.RowCount - 1 Then

            If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                intInd = sender.tag
                GCP = New GridColumn_Parameter
                GridArray_Get(intInd, e.Column, GCP)
                If intLoc = -1 Then
                    bytKub = 20
                Else
                    bytKub = 0
                End If
                sender.ActiveSheet.SetValue(e.Row, 0, GCP.bytKub + bytKub)
                sender.ActiveSheet.SetValue(e.Row, 1, GCP.lngRec)
                t_2000_int001_Count = t_2000_int001_Count + 1
                ' If the first write of the counter throws, the error is logged and the same value
                ' is written once more.
                Try
                    sender.ActiveSheet.SetValue(e.Row, 2, t_2000_int001_Count)
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                    sender.ActiveSheet.SetValue(e.Row, 2, t_2000_int001_Count)
                End Try
                sender.ActiveSheet.AddRowToDataSource(e.Row, True)
                M000Mei(Me, intInd, bytKub, Me.bytKub, Me.lngTbl, Me.lngRec)
            End If
        Else
            ' Rows above the new-row line are existing rows; only those below lngUser are marked
            ' in column 3.
            If e.Row < sender.ActiveSheet.RowCount - 1 Then
                If sender.ActiveSheet.GetValue(e.Row, 2) < lngUser Then
                    sender.ActiveSheet.SetValue(e.Row, 3, 1)
                End If
            End If
        End If
    End Sub

    Private Sub TDBGrid_EditChange(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles _TDBGrid_0.EditChange
        ' Any keystroke in an editor marks the record as changed for the Case 0 write-back.
        intChange = -1
    End Sub
    Private Sub TDBGrid_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.EditModeOn
        Dim intInd As Integer
        Dim GCP As GridColumn_Parameter

        ' The grid's Tag selects the GridArray entry for its column parameters.
        intInd = sender.Tag
        GCP = New GridColumn_Parameter
        Select Case Option_Value_Get(Option_Renamed)
            Case 1  '編集
                GridArray_Get(intInd, sender.ActiveSheet.ActiveColumnIndex, GCP)
                Select Case GCP.strCon
                    Case "imtext_command", "imtext_multi_command"
                        Spread = sender
                        ec = sender.EditingControl

                    Case "ole_command"
                End Select
        End Select
    End Sub

    Private Sub ec_DropDown(ByVal sender As Object, ByVal e As FarPoint.Win.DropDownEventArgs) Handles ec.DropDown
        Dim intInd As Integer
        Dim GCP As GridColumn_Parameter
        Dim Form1 As Object
        Dim Form2 As Object

        ' It relies on Spread having been captured by TDBGrid_EditModeOn before the drop-down
        ' opened.
        intInd = Spread.Tag
        GCP = New GridColumn_Parameter
        GridArray_Get(intInd, Spread.ActiveSheet.ActiveColumnIndex, GCP)
        Select Case GCP.strCon
            Case "imtext_command", "imtext_multi_command"
                ' After Master_Get, if the second radio button of M900F is already checked, M500F
                ' is activated; otherwise that button is checked. Edit mode then ends.
                Master_Get(Me, -1, intInd, Spread.ActiveSheet.ActiveColumnIndex)

                For Each Form1 In My.Application.OpenForms
                    If Form1.Name = "M900F" Then
                        If Form1.RadioButtonArray(1).Checked = True Then
                            For Each Form2 In My.Application.OpenForms
                                If Form2.Name = "M500F" Then
                                    Form2.Activate()
                                    Exit For
                                End If
                            Next Form2
                        Else
                            Form1.RadioButtonArray(1).Checked = True
                        End If
                        Exit For
                    End If
                Next

                Spread.EditMode = False
        End Select
    End Sub

    Private Sub TDBGrid_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles _TDBGrid_0.CellDoubleClick
        Dim Form1 As Object

        ' Double-click acts only in selection mode and goes to whichever of M900F or E900F comes
        ' first among the open forms.
        Select Case Option_Value_Get(Option_Renamed)
            Case 0
                For Each Form1 In My.Application.OpenForms
                    Select Case Form1.Name
                        Case "M900F"
                            M900Cmd(Form1)
                            Exit For
                        Case "E900F"
                            E900Cmd(Form1, 10)
                            Exit For
                    End Select
                Next Form1
        End Select
    End Sub

    Private Sub TDBGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.GotFocus
        Got_Focus(sender)
        ' SplitContainer1.Tag records the Tag of the grid that last got focus.
        SplitContainer1.Tag = sender.Tag
    End Sub

	Private Sub TDBGrid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.LostFocus

        Lost_Focus(sender)

	End Sub

    Private Sub TDBGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _TDBGrid_0.MouseDown

        If Option_Value_Get(Option_Renamed) = 1 Then '編集
            Select Case e.Button
                Case System.Windows.Forms.MouseButtons.Left
                Case System.Windows.Forms.MouseButtons.Right
                    ' A right click in edit mode sets N100F.actFrm to this form while the p03 menu
                    ' is attached.
                    N100F.actFrm = Me
            End Select
        End If

    End Sub

    Private Sub TDBGrid_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles _TDBGrid_0.LeaveCell
        Dim bytKub As Byte

        Dim intInd As Integer = sender.tag
        If intLoc = -1 Then
            bytKub = 20
        Else
            bytKub = 0
        End If
        If e.NewRow <> e.Row Then
        End If
    End Sub

    Private Sub M000F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Set once the form is first displayed; it enables M000Mei in
        ' Option_Renamed_CheckedChanged.
        blnShown = True

    End Sub

End Class
