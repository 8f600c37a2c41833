' Backs a form that edits one table's rows in a FarPoint Spread grid (_TDBGrid_0, bound through
' T_2050_TableAdapter to T_2050_DataSet.t_2050) next to the document viewer _OLE_5. The
' Option_Renamed pair switches between view mode (0) and edit mode (1). View mode locks the grid
' and autosorts it. Edit mode takes a record lock through Common.Master, unlocks the grid and
' attaches context menus, and leaving it saves the grid and releases the lock. A new row on the
' last grid line is stamped with bytKub, lngRec and the next int001 counter value, and that int001
' also names the row's .xls document, reached through OLE_Ind, OLE_New and OLE_File. Column
' widths, column order and the splitter position are read from XML user settings in Load and
' written back in FormClosed, under keys built from bytKub, lngTbl and lngRec.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' M050F holds one grid (_TDBGrid_0, t_2050) beside the
''' document viewer _OLE_5. Flags use -1 for True: intLoc is -1 while the record lock is held, and
''' intChange is -1 once a cell has been edited. bytKub, lngTbl and lngRec must be set before the
''' form first loads, because Load builds its settings keys from them.
''' </summary>
Friend Class M050F
	Inherits System.Windows.Forms.Form

    Public cAppExcel As Object
    Public cBooksExcel As Object
    Public cBookExcel As Object
    Public cSheetExcel As Object

    ''' <summary>
    ''' Declared WithEvents so that ec_DropDown receives its drop-down event; TDBGrid_EditModeOn
    ''' assigns the grid's editing control here for imtext_command and imtext_multi_command columns.
    ''' </summary>
    Private WithEvents ec As FarPoint.Win.Spread.CellType.GeneralEditor
    ''' <summary>
    ''' The grid the OLE and drop-down handlers work on. Each handler sets it from intInd (only
    ''' index 0, _TDBGrid_0, is handled) or from the sender before using it, and ec_DropDown relies
    ''' on the value left by TDBGrid_EditModeOn.
    ''' </summary>
    Private Spread As FarPoint.Win.Spread.FpSpread

    Public intCancel As Short
    Public intChange As Short
    Public intLoc As Short
    Public intMode As Short
    Public bytKub As Byte
    Public lngTbl As Integer
    Public lngRec As Integer
    ''' <summary>
    ''' The threshold compared with int001 in TDBGrid_Change to decide whether an edited existing
    ''' row is flagged in column 4.
    ''' </summary>
    Public lngUser As Integer = 1000000
    Public intInd As Short
    Public intFind As Short
    Public frm As N100F
    Public frmM900 As M900F

    ''' <summary>
    ''' Set only in Shown. SplitterMoved and Option_Renamed_CheckedChanged skip their viewer and
    ''' grid refreshes until it is True, so nothing is redrawn before the form has been shown.
    ''' </summary>
    Public blnShown As Boolean
    ''' <summary>
    ''' Holds the grid's entry, indexed by its Tag (0). Each Column array
    ''' is indexed by model column.
    ''' </summary>
    Public GridArray() As Grid_Parameter

    ''' <summary>
    ''' ReDim Preserve sets the upper bound to intInd, so a call with a lower index than before
    ''' drops the later grids. The column array ends up with intColumn + 1 entries; intColumn 26
    ''' gives 27 columns.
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
    ''' GridArray must already be sized by GridArray_ReDim.
    ''' </summary>
    Public Function GridArray_Count() As Integer
        ' Count is the array length, so after GridArray_ReDim(0, …) it returns 1.
        Return GridArray.Count
    End Function
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        Return GridArray(intInd).Column.Count
    End Function

    ''' <summary>
    ''' Last int001 handed out. A new row takes the incremented value: with
    ''' t_2050_int001_Count at 41, the next row gets int001 42 and the file name
    ''' "&lt;lngRec&gt;-42.xls".
    ''' </summary>
    Public Property t_2050_int001_Count As Integer

    ''' <summary>
    ''' If the update throws, the method logs, warns and returns False.
    ''' </summary>
    Public Function TableAdapter_Update() As Boolean
        Try
            ' Writes the inserted, changed and deleted rows of t_2050 back through the adapter,
            ' then marks them all unchanged in the DataSet.
            T_2050_TableAdapter.Update(T_2050_DataSet.t_2050)
            T_2050_DataSet.t_2050.AcceptChanges()

            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            MessageBox.Show(Me.Text & vbCr & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    Private Sub M050F_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Whenever this form becomes active, the first radio button of the first open form named
        ' M900F is checked. cForm is late bound, so RadioButtonArray is resolved at run time.
        For Each cForm In My.Application.OpenForms
            If cForm.Name = "M900F" Then
                cForm.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next
    End Sub

    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        ' Forwards this form and the five menu flags to M050Mnu.
        M050Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub
    ''' <summary>
    ''' Returns, through intInd, the grid for which OLE_Set accepts the
    ''' index. Column 2 is int001, which names the file: lngRec 7 and int001 12 give "7-12.xls".
    ''' Returns False when the active row is outside the sheet or its int001 is blank, so the caller
    ''' can create a new row instead. If the grid does not match, the loop ends with intInd at 1 and
    ''' the function returns False.
    ''' </summary>
    Public Function OLE_Ind(ByRef intInd As Short, ByRef strFile As String, ByRef lng001 As Integer) As Boolean
        Dim intColumn As Integer
        Dim lngRow As Integer
        For intInd = 0 To 0
            Select Case intInd
                Case Is = 0 : Spread = _TDBGrid_0
            End Select
            If OLE_Set(Me, intInd, Nothing) Then
                intColumn = 2
                ' A row without int001 has not been stamped yet, so there is no file to name and
                ' the caller may create one instead.
                If Spread.Sheets(0).ActiveRowIndex < Spread.Sheets(0).RowCount Then
                    lngRow = Spread.Sheets(0).ActiveRowIndex
                    ' The late-bound comparison with Nothing is also True for a value of 0 or an
                    ' empty string, so those count as blank too.
                    If Spread.Sheets(0).Cells(lngRow, intColumn).Value = Nothing Then
                        lngRow = -1
                    Else
                        lng001 = Spread.Sheets(0).Cells(lngRow, intColumn).Value
                    End If
                Else
                    lngRow = -1
                End If
                If lngRow = -1 Then
                    Return False
                Else
                    strFile = lngRec & "-" & lng001.ToString & ".xls"
                    Return True
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Turns the active line of grid intInd into a data row and returns its file name. The row is
    ''' stamped the same way as in TDBGrid_Change. tin000 is column 0's bytKub plus the 20/0 mode
    ''' offset, and int000 is lngRec. int001 is the next counter value. int002 is 0.
    ''' </summary>
    Public Function OLE_New(ByRef intInd As Short, ByRef strFile As String, ByRef lng001 As Integer) As Boolean

        Select Case intInd
            Case Is = 0 : Spread = _TDBGrid_0
        End Select

        Dim intLoc As Byte
        Dim GCP As GridColumn_Parameter
        Dim lngRow As Integer

        ' The active row is read once, and every SetValue below targets it. Both callers in this
        ' class reach this point only when that row is the grid's last line.
        lngRow = Spread.Sheets(0).ActiveRowIndex

        ' Column 0's parameters, not the form's own fields, supply the bytKub and lngRec written
        ' into the row.
        GCP = Nothing : GridArray_Get(intInd, 0, GCP)
        ' The local intLoc shadows the field, so Me.intLoc is needed to read the lock flag. The
        ' local then holds 20 while editing and 0 otherwise. With GCP.bytKub 1 under the lock,
        ' column 0 gets 21.
        If Me.intLoc = -1 Then
            intLoc = 20
        Else
            intLoc = 0
        End If
        Spread.ActiveSheet.SetValue(lngRow, 0, GCP.bytKub + intLoc)
        Spread.ActiveSheet.SetValue(lngRow, 1, GCP.lngRec)
        Select Case intInd
            Case Is = 0 ' ’20MasterFile
                ' The counter is advanced before it is written, so the increment stands even if
                ' adding the row fails afterwards.
                t_2050_int001_Count += 1
                Try
                Spread.ActiveSheet.SetValue(lngRow, 2, t_2050_int001_Count)
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                    Spread.ActiveSheet.SetValue(lngRow, 2, t_2050_int001_Count)
                End Try
                Spread.ActiveSheet.SetValue(lngRow, 3, 0)

        End Select
        ' The line becomes a bound data row in the DataSet. It reaches the database when
        ' TableAdapter_Update runs.
        Spread.ActiveSheet.AddRowToDataSource(lngRow, True)

        Select Case intInd
            Case Is = 0 ' ’20MasterFile
                lng001 = t_2050_int001_Count
        End Select

        strFile = lngRec & "-" & lng001.ToString & ".xls"

        ' After a new row, the grid and the viewer are refreshed.
        Select Case intInd
            Case Is = 0 ' ’20MasterFile
                ' The 20/0 mode value is passed in the same argument position that the other
                ' handlers use, and M050Ole also receives the row just added.
                M050Mei(Me, 0, intLoc, bytKub, lngTbl, lngRec)
                M050Ole(Me, 0, intLoc, bytKub, lngTbl, lngRec, lngRow)
        End Select
        Return True
    End Function

    Private Sub M050F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '*** WindowState Nomal時の処理
        If My.MySettings.Default.M050F_WindowState = FormWindowState.Normal Then
            ' 位置の設定
            If My.MySettings.Default.M050F_Location = Nothing Then
                ' With no saved location, or one that Screen_Check rejects, the form opens at the
                ' top-left corner, full working-area height and 140 pixels narrower than the
                ' working area. A 1920-wide area gives a width of 1780.
                Me.Location = New Point(0, 0)
                Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
            Else
                If Screen_Check(My.MySettings.Default.M050F_Location.X, My.MySettings.Default.M050F_Location.Y) Then
                    Me.Location = My.MySettings.Default.M050F_Location
                    Me.Size = My.MySettings.Default.M050F_Size
                Else
                    Me.Location = New Point(0, 0)
                    Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
                End If
            End If
        End If
        ' The saved window state is applied whether or not it is Normal. The bounds above are set
        ' only when the saved state is Normal.
        Me.WindowState = My.MySettings.Default.M050F_WindowState
        '*** FpSpread setting
        '   列移動、ソート設定
        _TDBGrid_0.AllowColumnMove = True
        ' 各種キー
        Dim cSpreadColumnsDoc As Xml.XmlDocument = My.MySettings.Default.M050F_FpSpread_Columns
        ' The layout XML has the form <M050F><Spread-bytKub-lngTbl-lngRec><Spread0>, with
        ' WidthN and ViewN children for each model column N. For example, bytKub 1, lngTbl 2020
        ' and lngRec 5 give "Spread-1-2020-5". Only the first matching entry is applied.
        If IsNothing(cSpreadColumnsDoc) = False Then
            For Each cSpreadColumnss As Xml.XmlNode In cSpreadColumnsDoc.ChildNodes
                If cSpreadColumnss.Name = "M050F" Then
                    For Each cSpreadColumns As Xml.XmlNode In cSpreadColumnss.ChildNodes
                        If cSpreadColumns.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each cSpread As Xml.XmlNode In cSpreadColumns.ChildNodes
                                Select Case cSpread.Name
                                    Case "Spread0"
                                        For Each cSpread0 As Xml.XmlNode In cSpread.ChildNodes
                                            ' The column index comes from the element name:
                                            ' "Width12" minus 5 characters gives 12, and "View3"
                                            ' minus 4 gives 3. Names starting with any other
                                            ' letter are ignored. The index is not checked against
                                            ' ColumnCount.
                                            Dim Kubun As String = cSpread0.Name.Substring(0, 1)
                                            If Kubun = "W" Then
                                                ' The suffix is converted to Integer implicitly, so
                                                ' an element name such as "Widthx" throws here and
                                                ' Load does not catch it.
                                                Dim intIdx As Integer = cSpread0.Name.Substring(5)
                                                _TDBGrid_0.Sheets(0).Columns(intIdx).Width = CInt(cSpread0.InnerText)
                                            ElseIf Kubun = "V" Then
                                                Dim intIdx As Integer = cSpread0.Name.Substring(4)
                                                ' SetModelColumnForViewColumn takes the view
                                                ' position first and the model column second. View3
                                                ' holding 0 therefore puts model column 3 at view
                                                ' position 0, which is the value FormClosed stored
                                                ' with GetViewColumnFromModelColumn.
                                                _TDBGrid_0.Sheets(0).SetModelColumnForViewColumn(CInt(cSpread0.InnerText), intIdx)
                                            End If
                                        Next
                                End Select
                            Next 'cSpread
                            Exit For
                        End If
                    Next 'cSpreadColumns
                    Exit For
                End If
            Next 'cSpreadColumnss
        End If

        ' intChange starts at 0, so leaving edit mode without any edit takes the shorter save
        ' branch of Option_Renamed_CheckedChanged.
        intCancel = -1 : intChange = 0
        ' 各種キー
        Dim cSplitContainersDoc As Xml.XmlDocument = My.MySettings.Default.M050F_SplitContainer_SplitterDistance
        If IsNothing(cSplitContainersDoc) = False Then
            For Each cSplitContainerss As Xml.XmlNode In cSplitContainersDoc.ChildNodes
                If cSplitContainerss.Name = "M050F" Then
                    For Each cSplitContainers As Xml.XmlNode In cSplitContainerss.ChildNodes
                        ' The splitter entry uses the same key pattern as the columns: with bytKub
                        ' 1, lngTbl 2020 and lngRec 5 it is "SplitContainer-1-2020-5", and only
                        ' its SplitContainer child is read.
                        If cSplitContainers.Name = "SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each cSplitContainer As Xml.XmlNode In cSplitContainers.ChildNodes
                                If cSplitContainer.Name = "SplitContainer" Then
                                    For Each cSplit As Xml.XmlNode In cSplitContainer.ChildNodes
                                        Select Case cSplit.Name
                                            Case "SplitContainer1"
                                                ' InnerText is converted to Integer implicitly
                                                ' before it is assigned to SplitterDistance.
                                                SplitContainer1.SplitterDistance = cSplit.InnerText
                                            Case "SplitContainer1"
                                                SplitContainer1.SplitterDistance = cSplit.InnerText
                                        End Select
                                    Next
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next 'cSplitContainers
                    Exit For
                End If
            Next 'cSplitContainerss
        End If

        ' Visual styles are turned off after the saved layout is applied, so the grid draws its
        ' cells without the system theme.
        _TDBGrid_0.VisualStyles = FarPoint.Win.VisualStyles.Off
    End Sub

    ''' <summary>
    ''' M050Fun decides whether the close is cancelled, and it is asked only while the form is
    ''' visible. The viewer is closed only when the close goes ahead, so a cancelled close keeps the
    ''' open document.
    ''' </summary>
    Private Sub M050F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' When the form is hidden, M050Fun is not called and the Cancel value the event already
        ' carried is kept.
        If Me.Visible Then
            Cancel = M050Fun(Me)
        End If
        eventArgs.Cancel = Cancel
        If Cancel = False Then
            _OLE_5.Close()
        End If
    End Sub

    Private Sub M050F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim bln As Boolean

        ' Location and Size are stored only in Normal state, so closing while maximized keeps the
        ' last normal bounds in the settings.
        If WindowState = FormWindowState.Normal Then
            ' 位置
            My.MySettings.Default.M050F_Location = Me.Location
            My.MySettings.Default.M050F_Size = Me.Size
        End If
        My.MySettings.Default.M050F_WindowState = Me.WindowState

        '*** FpSpread setting
        '  列移動、ソート設定
        Dim cSpreadColumnss As Xml.XmlDocument = My.Settings.M050F_FpSpread_Columns
        ' Each settings document is handled in three cases. If there is none yet, it is built with
        ' a declaration, the M050F root and this key's entry. If this key's entry exists, its
        ' Width/View texts are overwritten in place; elements not already present are not added.
        ' If the entry is missing, a new one is appended under the root.
        If IsNothing(cSpreadColumnss) = True Then
            ' A new document gets a Width and a View element for every model column, numbered by
            ' model index. For example, 27 columns give Width0 to Width26 and View0 to View26.
            cSpreadColumnss = New Xml.XmlDocument
            Dim [cDec] As Xml.XmlDeclaration = cSpreadColumnss.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            cSpreadColumnss.AppendChild([cDec])
            Dim cSpreadColumnsRoot As Xml.XmlNode = cSpreadColumnss.CreateElement("M050F")
            cSpreadColumnss.AppendChild(cSpreadColumnsRoot)
            Dim cSpreadColumns As Xml.XmlElement = cSpreadColumnss.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
            cSpreadColumnsRoot.AppendChild(cSpreadColumns)
            Dim cSpread As Xml.XmlElement
            cSpread = cSpreadColumnss.CreateElement("Spread0")
            cSpreadColumns.AppendChild(cSpread)
            For Each cColumn As FarPoint.Win.Spread.Column In _TDBGrid_0.Sheets(0).Columns
                Dim xColumn As Xml.XmlElement
                xColumn = cSpreadColumnss.CreateElement("Width" & cColumn.Index)
                cSpread.AppendChild(xColumn)
                xColumn.InnerText = cColumn.Width.ToString
                xColumn = cSpreadColumnss.CreateElement("View" & cColumn.Index)
                cSpread.AppendChild(xColumn)
                ' Stores the view position where model column N currently sits. Load later passes
                ' it back to SetModelColumnForViewColumn.
                xColumn.InnerText = _TDBGrid_0.Sheets(0).GetViewColumnFromModelColumn(cColumn.Index).ToString
            Next
            ' The newly built document is assigned to the setting, and the Save call at the end of
            ' this handler writes it to disk.
            My.Settings.M050F_FpSpread_Columns = cSpreadColumnss
        Else
            For Each cSpreadColumns As Xml.XmlNode In cSpreadColumnss.ChildNodes
                If cSpreadColumns.Name = "M050F" Then
                    For Each cSpreadColumnsRoot As Xml.XmlNode In cSpreadColumns.ChildNodes
                        If cSpreadColumnsRoot.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each cSpread As Xml.XmlNode In cSpreadColumnsRoot.ChildNodes
                                Select Case cSpread.Name
                                    Case "Spread0"
                                        For Each cChild As Xml.XmlNode In cSpread.ChildNodes
                                            Dim Kubun As String = cChild.Name.Substring(0, 1)
                                            If Kubun = "W" Then
                                                Dim intIdx As Integer = cChild.Name.Substring(5)
                                                cChild.InnerText = _TDBGrid_0.Sheets(0).Columns(intIdx).Width.ToString
                                            ElseIf Kubun = "V" Then
                                                Dim intIdx As Integer = cChild.Name.Substring(4)
                                                cChild.InnerText = _TDBGrid_0.Sheets(0).GetViewColumnFromModelColumn(intIdx).ToString
                                            End If
                                        Next
                                End Select
                            Next
                            ' bln records that this key's entry was found, so no new entry is
                            ' appended. It is reset below before the splitter settings reuse it.
                            bln = True
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            If bln = False Then
                ' The new entry is appended under DocumentElement, which is the M050F root in
                ' documents built by this handler.
                Dim xColumnsRoot As Xml.XmlNode = cSpreadColumnss.DocumentElement
                Dim xColumns As Xml.XmlElement = cSpreadColumnss.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
                xColumnsRoot.AppendChild(xColumns)
                Dim cSpread As Xml.XmlElement
                cSpread = cSpreadColumnss.CreateElement("Spread0")
                xColumns.AppendChild(cSpread)
                For Each cColumn As FarPoint.Win.Spread.Column In _TDBGrid_0.Sheets(0).Columns
                    Dim xColumn As Xml.XmlElement
                    xColumn = cSpreadColumnss.CreateElement("Width" & cColumn.Index)
                    cSpread.AppendChild(xColumn)
                    xColumn.InnerText = cColumn.Width.ToString
                    xColumn = cSpreadColumnss.CreateElement("View" & cColumn.Index)
                    cSpread.AppendChild(xColumn)
                    xColumn.InnerText = _TDBGrid_0.Sheets(0).GetViewColumnFromModelColumn(cColumn.Index).ToString
                Next
            End If
        End If
        bln = False

        '*** SplitContainer setting
        Dim cSplitContainerss As Xml.XmlDocument = My.Settings.M050F_SplitContainer_SplitterDistance
        ' The splitter position follows the same three cases as the column layout: build a new
        ' document, overwrite the existing entry for this key, or append a new entry under the
        ' root.
        If IsNothing(cSplitContainerss) = True Then
            cSplitContainerss = New Xml.XmlDocument
            Dim [cDec] As Xml.XmlDeclaration = cSplitContainerss.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            cSplitContainerss.AppendChild([cDec])
            Dim cSplitContainersRoot As Xml.XmlNode = cSplitContainerss.CreateElement("M050F")
            cSplitContainerss.AppendChild(cSplitContainersRoot)
            Dim cSplitContainers As Xml.XmlElement = cSplitContainerss.CreateElement("SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
            cSplitContainersRoot.AppendChild(cSplitContainers)
            Dim cSplitContainer As Xml.XmlElement = cSplitContainerss.CreateElement("SplitContainer")
            cSplitContainers.AppendChild(cSplitContainer)
            Dim cSplit As Xml.XmlElement
            cSplit = cSplitContainerss.CreateElement("SplitContainer1")
            cSplitContainer.AppendChild(cSplit)
            cSplit.InnerText = SplitContainer1.SplitterDistance.ToString
            cSplit = cSplitContainerss.CreateElement("SplitContainer1")
            cSplitContainer.AppendChild(cSplit)
            cSplit.InnerText = SplitContainer1.SplitterDistance.ToString
            My.Settings.M050F_SplitContainer_SplitterDistance = cSplitContainerss
        Else
            For Each cSplitContainers As Xml.XmlNode In cSplitContainerss.ChildNodes
                If cSplitContainers.Name = "M050F" Then
                    For Each cSplitContainersRoot As Xml.XmlNode In cSplitContainers.ChildNodes
                        If cSplitContainersRoot.Name = "SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each cSplitContainer As Xml.XmlNode In cSplitContainersRoot.ChildNodes
                                If cSplitContainer.Name = "SplitContainer" Then
                                    For Each cChild As Xml.XmlNode In cSplitContainer.ChildNodes
                                        Select Case cChild.Name
                                            Case "SplitContainer1"
                                                cChild.InnerText = SplitContainer1.SplitterDistance.ToString
                                            Case "SplitContainer1"
                                                cChild.InnerText = SplitContainer1.SplitterDistance.ToString
                                        End Select
                                    Next
                                    bln = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            If bln = False Then
                Dim xSplitContainersRoot As Xml.XmlNode = cSplitContainerss.DocumentElement
                Dim xSplitContainers As Xml.XmlElement = cSplitContainerss.CreateElement("SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
                xSplitContainersRoot.AppendChild(xSplitContainers)
                Dim xSplitContainer As Xml.XmlElement = cSplitContainerss.CreateElement("SplitContainer")
                xSplitContainers.AppendChild(xSplitContainer)
                Dim xSplit As Xml.XmlElement
                xSplit = cSplitContainerss.CreateElement("SplitContainer1")
                xSplitContainer.AppendChild(xSplit)
                xSplit.InnerText = SplitContainer1.SplitterDistance.ToString
                xSplit = cSplitContainerss.CreateElement("SplitContainer1")
                xSplitContainer.AppendChild(xSplit)
                xSplit.InnerText = SplitContainer1.SplitterDistance.ToString
            End If
        End If

        ' One Save writes the window bounds, the window state and both XML documents, after all of
        ' them have been updated above.
        My.MySettings.Default.Save()
    End Sub
    ''' <summary>
    ''' Acts only in edit mode. If the active row already has an int001, its document is opened.
    ''' Otherwise, if the last grid line is active, it first becomes a new row with a new file name.
    ''' OLE_File receives the visibility of Label(5), and only when it returns True is Label(5)
    ''' hidden and OLE_Edit_Mas called with the grid index, file name and int001.
    ''' </summary>
    Private Sub Label_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label.DoubleClick
        Dim strFile As String = ""
        Dim intInd As Short
        Dim lng001 As Integer
        If Option_Value_Get(Option_Renamed) = 1 Then

            If OLE_Ind(intInd, strFile, lng001) = True Then
                If OLE_File(Me, strFile, Label.Item(5).Visible) = True Then
                    Label.Item(5).Visible = False
                    OLE_Edit_Mas(Me, intInd, strFile, lng001)
                End If
            Else

                ' OLE_Ind can return False with intInd at 0 or 1. Only 0 selects _TDBGrid_0 here;
                ' for any other value Spread keeps the grid it already held.
                Select Case intInd
                    Case Is = 0 : Spread = _TDBGrid_0
                End Select


                ' A new row is created only from the last line. A blank int001 on any other row
                ' does nothing.
                If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                    If OLE_New(intInd, strFile, lng001) = True Then
                        If OLE_File(Me, strFile, Label.Item(5).Visible) = True Then
                            Label.Item(5).Visible = False
                            OLE_Edit_Mas(Me, intInd, strFile, lng001)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Label_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label.MouseDown
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        Select Case Button
            Case System.Windows.Forms.MouseButtons.Left

            Case System.Windows.Forms.MouseButtons.Right
                ' A right-click in edit mode sets N100F.actFrm to this form. The viewer panel and
                ' the grid do the same.
                If Option_Value_Get(Option_Renamed) = 1 Then
                    N100F.actFrm = Me
                End If
        End Select
    End Sub

    Private Sub SplitContainer1_Panel2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer1.Panel2.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub SplitContainer1_Panel2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer1.Panel2.LostFocus
        Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' Unlike the label double-click, this handler never creates a row or calls OLE_File. It only
    ''' calls OLE_Edit_Mas for a row that already has an int001.
    ''' </summary>
    Private Sub SplitContainer1_Panel2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel2.MouseDoubleClick
        Dim strFile As String = ""
        Dim intInd As Short
        Dim lng001 As Integer
        If Option_Value_Get(Option_Renamed) = 1 Then
            If OLE_Ind(intInd, strFile, lng001) = True Then
                OLE_Edit_Mas(Me, intInd, strFile, lng001)
            End If
        End If
    End Sub

    Private Sub SplitContainer1_Panel2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel2.MouseClick
        ' Tag 5 marks the viewer panel as the focused part, the same number as Label(5). The
        ' grid's GotFocus stores its own Tag (0) in this same property.
        sender.Focus()
        SplitContainer1.Tag = 5
    End Sub

    Private Sub SplitContainer1_Panel2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel2.MouseDown
        If Option_Value_Get(Option_Renamed) = 1 Then
            Select Case e.Button
                Case System.Windows.Forms.MouseButtons.Left

                Case System.Windows.Forms.MouseButtons.Right
                    N100F.actFrm = Me
            End Select
        End If
    End Sub

    Private Sub SplitContainer_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        If blnShown Then
            ' After the splitter moves, _OLE_5 is refreshed only when OLE_Set accepts grid 0.
            If OLE_Set(Me, 0, Nothing) Then
                _OLE_5.Refresh()
            End If
        End If
    End Sub

    Private Sub Option_Renamed_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option_Renamed.CheckedChanged
        ' The body runs only for the button that becomes checked, so one switch runs it once and
        ' not also for the button being unchecked.
        If eventSender.Checked Then
            ' This local shadows the field and holds only the 20/0 mode value. Me.bytKub is
            ' written out wherever the form's own value is meant.
            Dim bytKub As Byte
            Dim cMaster As Common.Master
            Dim intInd As Short = Option_Renamed.GetIndex(eventSender)
            cMaster = New Common.Master

            Select Case Option_Value_Get(Option_Renamed)
                Case Is = 0
                    ' Leaving edit mode does anything only while the lock is held.
                    If Me.intLoc = -1 Then
                        ' With edits, the grid is saved and then M050DelDat(0), M050PutDat(20, 0),
                        ' M050DelDat(20), S000Cls and S000Opn run in order, each only if every
                        ' earlier step returned True (AndAlso short-circuits). Without edits, the
                        ' grid is still saved and only M050DelDat(20) follows.
                        If Me.intChange = -1 Then       'Ver.3.30 L000
                            If TableAdapter_Update() AndAlso M050DelDat(Me, 0, Me.bytKub, Me.lngTbl, Me.lngRec) = True Then      'Ver.3.30 L000
                                If M050PutDat(Me, 20, 0, Me.bytKub, Me.lngTbl, Me.lngRec) = True Then
                                    If M050DelDat(Me, 20, Me.bytKub, Me.lngTbl, Me.lngRec) = True Then
                                        If S000Cls() Then
                                            If S000Opn(Nothing) Then
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            'Ver.3.30(S) L000
                        Else
                            Call TableAdapter_Update()      'Ver.3.30 L000
                            If M050DelDat(Me, 20, Me.bytKub, Me.lngTbl, Me.lngRec) = True Then
                            End If
                            'Ver.3.30(E) L000
                        End If
                        ' The lock is released and both flags are cleared whatever the calls above
                        ' returned, so a failed save still ends edit mode.
                        Label.Item(5).Text = ""
                        cMaster.UnLock(My.Settings.ADODB_ConnectionClass, "t_" & VB6.Format(lngTbl, "0000"), Me.bytKub, Me.lngRec)      'Ver.3.30 L000      'Ver.3.40 M521
                        Me.intChange = 0 'Ver.3.30 L000
                        Me.intLoc = 0
                    End If
                    ' Columns(0, Count - 1) spans every column, so the whole grid is locked.
                    ' Spread_AutoSort is passed True here and False in edit mode.
                    Me._TDBGrid_0.Sheets(0).Columns(0, Me._TDBGrid_0.Sheets(0).Columns.Count - 1).Locked = True
                    Spread_AutoSort(Me._TDBGrid_0, True)
                    _TDBGrid_0.ContextMenuStrip = Nothing
                    SplitContainer1.Panel2.ContextMenuStrip = Nothing
                    Label.Item(5).ContextMenuStrip = Nothing

                Case Is = 1
                    ' Entering edit mode needs the record lock on the table name built with four
                    ' digits: lngTbl 50 gives "t_0050". If the lock fails, checking button 0
                    ' raises this handler again in view mode, and because intLoc is still 0 there,
                    ' no save or unlock runs.
                    If cMaster.Lock(My.Settings.ADODB_ConnectionClass, "t_" & VB6.Format(lngTbl, "0000"), Me.bytKub, Me.lngRec) Then      'Ver.3.40 M521
                        ' intLoc is set right after the lock succeeds, so the unlock in case 0
                        ' still runs even if the loading steps below fail.
                        Me.intLoc = -1
                        If M050DelDat(Me, 20, Me.bytKub, Me.lngTbl, Me.lngRec) = True Then
                            If M050GetDat(Me, 0, 20, Me.bytKub, Me.lngTbl, Me.lngRec) = True Then
                                If S000Cls() Then
                                    If S000Opn(Nothing) Then
                                    End If
                                End If
                            End If
                        End If
                        Label.Item(5).Text = OLE_Msg()

                        Me._TDBGrid_0.Sheets(0).Columns(0, Me._TDBGrid_0.Sheets(0).Columns.Count - 1).Locked = False
                        Spread_AutoSort(Me._TDBGrid_0, False)

                        ' The grid gets menu p03; the viewer panel and Label(5) share p09, with
                        ' its item p09m0173 hidden.
                        _TDBGrid_0.ContextMenuStrip = N100F.p03
                        N100F.p09m0173.Visible = False
                        SplitContainer1.Panel2.ContextMenuStrip = N100F.p09
                        Label.Item(5).ContextMenuStrip = N100F.p09
                    Else
                        Option_Renamed(0).Checked = True
                    End If
            End Select
            ' Once the form has been shown, the grid and viewer are rebuilt for the new mode.
            ' bytKub is 20 while the lock is held and 0 otherwise, and M050Ole receives the active
            ' row.
            If Me.blnShown Then
                If Me.intLoc = -1 Then
                    bytKub = 20
                Else
                    bytKub = 0
                End If
                M050Mei(Me, 0, bytKub, Me.bytKub, Me.lngTbl, Me.lngRec)
                With Me._TDBGrid_0.Sheets(0)
                    M050Ole(Me, 0, bytKub, Me.bytKub, Me.lngTbl, Me.lngRec, .ActiveRowIndex)
                End With
                With Me._TDBGrid_0.Sheets(0)
                End With
            End If
        End If
    End Sub

    Private Sub TDBGrid_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles _TDBGrid_0.CellClick
        ' A click in column 0 allows extended selection; a click in any other column switches back
        ' to normal cell operation.
        If e.Column = 0 Then
            sender.Sheets(0).OperationMode = OperationMode.ExtendedSelect
        Else
            sender.Sheets(0).OperationMode = OperationMode.Normal
        End If
    End Sub
    ''' <summary>
    ''' An edit on the last line whose row label is "*" creates a new row as OLE_New does, except
    ''' that GridArray_Get reads the edited column's parameters instead of column 0's. With that
    ''' column's bytKub 3, column 0 gets 3 in view mode and 23 under the lock.
    ''' </summary>
    Private Sub TDBGrid_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles _TDBGrid_0.Change
        Dim bytKub As Byte
        Dim GCP As GridColumn_Parameter
        If e.Row = sender.ActiveSheet.RowCount - 1 Then
            If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                ' Tag must be 0 on the grid, because the branches below assume it.
                Dim intInd As Integer = sender.tag
                GCP = Nothing : GridArray_Get(intInd, e.Column, GCP)
                If intLoc = -1 Then
                    bytKub = 20
                Else
                    bytKub = 0
                End If
                sender.ActiveSheet.SetValue(e.Row, 0, GCP.bytKub + bytKub)
                sender.ActiveSheet.SetValue(e.Row, 1, GCP.lngRec)
                Select Case intInd
                    Case Is = 0 ' ’20MasterFile
                        t_2050_int001_Count += 1
                        Try
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2050_int001_Count)
                        Catch ex As Exception
                            Log(1, ex.Message, EventLogEntryType.Error)
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2050_int001_Count)
                        End Try
                        sender.ActiveSheet.SetValue(e.Row, 3, 0)

                End Select
                sender.ActiveSheet.AddRowToDataSource(e.Row, True)
                Select Case intInd
                    Case Is = 0
                        M050Mei(Me, 0, bytKub, Me.bytKub, Me.lngTbl, Me.lngRec)
                        M050Ole(Me, 0, bytKub, Me.bytKub, Me.lngTbl, Me.lngRec, e.Row)
                End Select
            End If
        ElseIf e.Row < sender.ActiveSheet.RowCount - 1 Then
            ' An edit on any earlier row sets column 4 to 1 when its int001 is below lngUser. For
            ' example, int001 42 is flagged and 1000005 is not. A blank column 2 compares as 0 and
            ' is flagged too.
            If sender.ActiveSheet.GetValue(e.Row, 2) < lngUser Then
                sender.ActiveSheet.SetValue(e.Row, 4, 1)
            End If
        End If
    End Sub

    Private Sub TDBGrid_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles _TDBGrid_0.EditChange
        ' Any change in a cell editor sets intChange, which decides whether leaving edit mode runs
        ' the full M050DelDat/M050PutDat sequence.
        Me.intChange = -1       'Ver.3.30 L000
    End Sub

    Private Sub TDBGrid_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.EditModeOn
        '2008/01/30
        Dim GCP As GridColumn_Parameter
        Dim intInd As Integer = sender.Tag

        GCP = Nothing

        ' Acts only in edit mode, and the active column's strCon decides what happens. Imtext
        ' columns remember the grid and its editor for ec_DropDown. An ole_command column opens
        ' the row's document, or creates a row and file from the last line, with OLE_File called
        ' only while Label(5) is visible.
        If Option_Value_Get(Option_Renamed) = 1 Then
            GridArray_Get(intInd, sender.ActiveSheet.ActiveColumnIndex, GCP)
            Select Case GCP.strCon
                Case "imtext_command", "imtext_multi_command"
                    Spread = sender
                    ec = sender.EditingControl

                Case "ole_command"
                    Dim strFile As String = ""
                    Dim lng001 As Integer
                    If OLE_Ind(intInd, strFile, lng001) = True Then
                        If Label.Item(5).Visible = True Then
                            If OLE_File(Me, strFile, Label.Item(5).Visible) = True Then
                                Label.Item(5).Visible = False
                                OLE_Edit_Mas(Me, intInd, strFile, lng001)
                            End If
                        Else
                            OLE_Edit_Mas(Me, intInd, strFile, lng001)
                        End If
                    ElseIf sender.Sheets(0).ActiveRowIndex = sender.Sheets(0).RowCount - 1 Then
                        If OLE_New(intInd, strFile, lng001) = True Then
                            If OLE_File(Me, strFile, Label.Item(5).Visible) = True Then
                                Label.Item(5).Visible = False
                                OLE_Edit_Mas(Me, intInd, strFile, lng001)
                            End If
                        End If
                    End If
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Works on Spread and its Tag as left by TDBGrid_EditModeOn. For imtext columns, Master_Get is
    ''' called with -1. Then, on the first open M900F, the second radio button is checked, or if it
    ''' already is, the first open M500F is activated. Edit mode is ended either way.
    ''' </summary>
    Private Sub ec_DropDown(ByVal sender As System.Object, ByVal e As FarPoint.Win.DropDownEventArgs) Handles ec.DropDown
        Dim GCP As GridColumn_Parameter
        Dim intInd As Integer = Spread.Tag

        GCP = Nothing : GridArray_Get(intInd, Spread.ActiveSheet.ActiveColumnIndex, GCP)
        Select Case GCP.strCon
            Case "imtext_command", "imtext_multi_command"
                Master_Get(Me, -1, intInd, Spread.ActiveSheet.ActiveColumnIndex)
                For Each cForm In My.Application.OpenForms
                    If cForm.Name = "M900F" Then
                        If cForm.RadioButtonArray(1).Checked = True Then
                            For Each cWorkForm In My.Application.OpenForms
                                If cWorkForm.Name = "M500F" Then
                                    cWorkForm.Activate()
                                    Exit For
                                End If
                            Next
                        Else
                            cForm.RadioButtonArray(1).Checked = True
                        End If
                        Exit For
                    End If
                Next
                Spread.EditMode = False
        End Select
    End Sub

    Private Sub TDBGrid_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles _TDBGrid_0.CellDoubleClick
        ' Acts only in view mode. The double-click goes to whichever of M900F or E900F comes first
        ' among the open forms, with E900Cmd called with 10.
        If Option_Value_Get(Option_Renamed) = 0 Then
            For Each cForm In My.Application.OpenForms
                Select Case cForm.Name
                    Case Is = "M900F"
                        Call M900Cmd(cForm)
                        Exit For
                    Case Is = "E900F"
                        Call E900Cmd(cForm, 10)
                        Exit For
                End Select
            Next

        End If

    End Sub

    Private Sub TDBGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.GotFocus
        Got_Focus(sender)
        SplitContainer1.Tag = sender.Tag
    End Sub
    Private Sub TDBGrid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.LostFocus
        Lost_Focus(sender)
    End Sub
    Private Sub TDBGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _TDBGrid_0.MouseDown
        If Option_Value_Get(Option_Renamed) = 1 Then
            Select Case e.Button
                Case System.Windows.Forms.MouseButtons.Left

                Case System.Windows.Forms.MouseButtons.Right
                    N100F.actFrm = Me
            End Select
        End If
    End Sub
    Private Sub TDBGrid_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles _TDBGrid_0.LeaveCell
        ' Moving to a different row shows that row's document: M050Ole receives e.NewRow and the
        ' 20/0 mode value. Moving within the same row does nothing.
        Dim bytKub As Byte
        Dim intInd As Integer = sender.tag
        If intLoc = -1 Then
            bytKub = 20
        Else
            bytKub = 0
        End If
        If e.NewRow <> e.Row Then
            Select Case intInd
                Case Is = 0
                    M050Ole(Me, 0, bytKub, Me.bytKub, Me.lngTbl, Me.lngRec, e.NewRow)
            End Select
        End If
    End Sub

    Private Sub M050F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        blnShown = True
    End Sub

End Class
