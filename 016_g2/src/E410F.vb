' Edits the two attached grids of one record and keeps each record type's grid layout between
' sessions. Grid events and the double-click on _Label_5 or Panel2 lead to the OLE_ helpers, which
' find or add the row behind an Excel attachment and derive its file name from the column
' parameters that the owner form (frm) returns through GridArray_Get. Every edit sets intChange to
' -1 and raises frm.intChange, and TableAdapter_Update saves both tables only while that flag is
' set. Load restores column widths, column order and the splitter position from two XML documents
' in My.Settings, and FormClosed writes them back under the same key built from bytKub, lngTbl and
' lngRec.
Option Explicit On

Imports System.Xml

''' <summary>
''' Attached hierarchy grids for one record: FpSpread1 holds the levels (t_0050), FpSpread2 the
''' rows of the chosen level (t_0051). bytKub, lngTbl and lngRec pick which saved layout is
''' used, so they must be set before Load runs.
''' </summary>
Public Class E410F
    '*       調達       *
    Public cAppExcel, cBooksExcel, cBookExcel, cSheetExcel As Object
    ''' <summary>
    ''' Editing control of a command-type column, held WithEvents so that its DropDown reaches
    ''' ec_DropDown; EditModeOn assigns it only for imtext_command columns.
    ''' </summary>
    Private WithEvents ec As FarPoint.Win.Spread.CellType.GeneralEditor
    ''' <summary>
    ''' The grid last focused or edited. OLE_Ind takes its Tag as the grid index and OLE_New writes
    ''' into it, so it must point at a grid before either runs, which is why Load sets it to
    ''' FpSpread1.
    ''' </summary>
    Dim Spread As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' -1 once anything in the grids has changed; TableAdapter_Update saves only in that state.
    ''' </summary>
    Public intChange As Short
    ''' <summary>
    ''' Owner form, used late-bound: it supplies column parameters through GridArray_Get and takes
    ''' the change flag in intChange.
    ''' </summary>
    Public frm As Object
    ''' <summary>
    ''' Added to 20 and written to column 0 of every new row, so each row carries the tool it was
    ''' created under.
    ''' </summary>
    Public intTab As Short
    ''' <summary>
    ''' Written to column 1 of every new row and passed to Change_End with intTool.
    ''' </summary>
    Public intTool As Short
    Public lngUID As Integer

    ''' <summary>
    ''' Grid index taken from the Tag of the grid right-clicked last.
    ''' </summary>
    Public intInd As Short
    Public bytKub As Byte
    Public lngTbl As Integer
    Public lngRec As Integer
    Public strGet As String
    Public strPut As String
    Public strSet As String

    Public blnSys As Boolean
    Public blnDefault As Boolean

    ''' <summary>
    ''' Last int002 handed out for t_0050. NextInt002 increments before returning, so this holds the
    ''' highest number in use, not the next one.
    ''' </summary>
    Public Property t_0050_int002_Count As Integer
    Public Property t_0050_AddUnboundRows As Boolean
    ''' <summary>
    ''' Last int002 handed out for t_0051, counted apart from t_0050's.
    ''' </summary>
    Public Property t_0051_int002_Count As Integer
    Public Property t_0051_AddUnboundRows As Boolean

    ''' <summary>
    ''' Pushes pending changes of both tables to the database and reports success; with nothing
    ''' changed (intChange not -1) it returns True without touching the database.
    ''' </summary>
    Public Function TableAdapter_Update() As Boolean
        If intChange = -1 Then
            Try
                ' t_0050 goes first; if it throws, t_0051 is not written and neither table is
                ' marked accepted.
                Me.T_0050_TableAdapter.Update(Me.T_0050_DataSet.t_0050)
                Me.T_0051_TableAdapter.Update(Me.T_0051_DataSet.t_0051)
                ' AcceptChanges comes only after both updates succeed, so a failure leaves every
                ' change pending for the next attempt.
                Me.T_0050_DataSet.t_0050.AcceptChanges()
                Me.T_0051_DataSet.t_0051.AcceptChanges()
                Return True
            Catch ex As Exception
                ' A failure is both logged and shown, with the form's title, and False tells the
                ' caller that saving stopped.
                Log(1, ex.Message, EventLogEntryType.Error)
                MessageBox.Show(Me.Text + vbCr + ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
        Else
            Return True
        End If
    End Function

    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        E400B.E400Mnu(frm, mn0, mn1, mn2, mn3, mn4)
    End Sub

    ''' <summary>
    ''' Finds the attachment of the active row of the current grid. Returns True with lng002 (the
    ''' row's int002) and strFile filled, or False when OLE_Set fails, when the active row lies past
    ''' the last row, or when that row has no int002 yet.
    ''' </summary>
    Public Function OLE_Ind(ByRef intInd As Short, ByRef strFile As String, ByRef lng002 As Integer) As Boolean

        Dim bluRtn As Boolean
        Dim lngUID002 As Integer
        Dim dlgc As ModuB.GridColumn_Parameter
        Dim c As Integer

        dlgc = New ModuB.GridColumn_Parameter

        ' intInd is overwritten from Spread's Tag, so callers get back the index of the grid
        ' actually used.
        intInd = CInt(Spread.Tag)
        frm.GridArray_Get(intInd, 0, dlgc)
        If OLE_Set(frm, intInd, Me) Then
            ' Column 4 holds int002, the per-grid row number that OLE_New and FpSpread_Change
            ' write there.
            c = 4
            If Spread.Sheets(0).ActiveRowIndex < Spread.Sheets(0).RowCount Then
                lngUID002 = Spread.Sheets(0).ActiveRowIndex
                ' An empty key cell marks the blank new-row line; -1 stands in for "no row" from
                ' here on.
                If Spread.Sheets(0).Cells(lngUID002, c).Value = Nothing Then
                    lngUID002 = -1
                Else
                    lng002 = CInt(Spread.Sheets(0).Cells(lngUID002, c).Value)
                End If
            Else
                lngUID002 = -1
            End If
            If lngUID002 = -1 Then
                bluRtn = False
            Else
                ' The name is bytKub-lngRec-int002 plus .xls; with bytKub 1, lngRec 3 and int002 7
                ' it becomes "1-3-7.xls". OLE_New builds it the same way, so a row always finds
                ' its own file.
                strFile = dlgc.bytKub & "-" & dlgc.lngRec & "-" & lng002.ToString & ".xls"
                bluRtn = True
            End If
        End If

        Return bluRtn

    End Function

    ''' <summary>
    ''' Turns the active row into a data row and gives it a new attachment name. The five key
    ''' columns are set in the order FpSpread_Change also uses, and lng002 is read back from the
    ''' grid rather than kept from NextInt002.
    ''' </summary>
    Public Function OLE_New(ByRef intInd As Short, ByRef strFile As String, ByRef lng002 As Integer) As Boolean

        Dim lngRow As Integer
        lngRow = Spread.Sheets(0).ActiveRowIndex
        Dim dlgc As New ModuB.GridColumn_Parameter
        ' Column 0's parameters supply bytKub, lngTbl and lngRec for the whole row.
        frm.GridArray_Get(intInd, 0, dlgc)

        Spread.ActiveSheet.SetValue(lngRow, 0, intTool + 20)
        Spread.ActiveSheet.SetValue(lngRow, 1, lngUID)
        Spread.ActiveSheet.SetValue(lngRow, 2, dlgc.bytKub)
        Spread.ActiveSheet.SetValue(lngRow, 3, dlgc.lngRec)
        ' The row number comes from the counter of whichever grid Spread is, so the two tables
        ' never share a sequence.
        Spread.ActiveSheet.SetValue(lngRow, 4, NextInt002(Spread))
        ' Only after the key columns are filled is the row handed to the bound table, so it enters
        ' the data source complete.
        Spread.ActiveSheet.AddRowToDataSource(lngRow, True)
        lng002 = CInt(Spread.ActiveSheet.GetValue(lngRow, 4))
        strFile = dlgc.bytKub & "-" & dlgc.lngRec & "-" & lng002.ToString & ".xls"
        ' Both E400B calls take the row just added and the same 20, bytKub, lngTbl and lngRec
        ' values that FpSpread_Change passes.
        E400B.E400Mei(Me, intInd, 20, dlgc.bytKub, dlgc.lngTbl, dlgc.lngRec, 0)
        E400B.E400Ole(Me, intInd, 20, dlgc.bytKub, dlgc.lngTbl, dlgc.lngRec, lngRow)
        Return True

    End Function

    ''' <summary>
    ''' Saves FpSpread1's column widths and view order and the splitter position under this record
    ''' type's key, creating the settings documents when they are missing, then persists settings
    ''' once at the end.
    ''' </summary>
    Private Sub E410F_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Set once the element for this key is found, so the append step below only runs when the
        ' key is new.
        Dim dblFlg As Boolean
        Dim xdInd As Integer

        ' The document is edited in place and only put back into settings when it was created
        ' here; either way My.Settings.Save at the end writes it.
        Dim strDom As XmlDocument = My.Settings.E410F_FpSpread_Columns
        If IsNothing(strDom) Then
            strDom = New XmlDocument
            Dim xdDeclaration As XmlDeclaration = strDom.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            strDom.AppendChild(xdDeclaration)
            Dim xdRoot As XmlNode = strDom.CreateElement("E410F")
            strDom.AppendChild(xdRoot)
            ' Key element name: with bytKub 1, lngTbl 2 and lngRec 3 it is "Spread-1-2-3"; Load
            ' looks for exactly this name.
            Dim xdBase As XmlElement = strDom.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
            xdRoot.AppendChild(xdBase)

            Dim xdSpread1 As XmlElement = strDom.CreateElement("Spread1")
            xdBase.AppendChild(xdSpread1)
            For Each column As FarPoint.Win.Spread.Column In FpSpread1.Sheets(0).Columns
                ' A model column's index is encoded in the element name ("Width0", "View0", …) and
                ' Load parses it back from there.
                Dim xdSpread1Width As XmlElement = strDom.CreateElement("Width" & CStr(column.Index))
                xdSpread1.AppendChild(xdSpread1Width)
                xdSpread1Width.InnerText = column.Width.ToString
                Dim xdSpread1View As XmlElement = strDom.CreateElement("View" & CStr(column.Index))
                xdSpread1.AppendChild(xdSpread1View)
                ' Stores the view position of each model column, which Load restores through
                ' SetModelColumnForViewColumn.
                xdSpread1View.InnerText = FpSpread1.Sheets(0).GetViewColumnFromModelColumn(column.Index).ToString
            Next

            My.Settings.E410F_FpSpread_Columns = strDom
        Else
            ' Existing document: only the first E410F root and the first element with this key are
            ' touched.
            For Each xdRoot As XmlNode In strDom.ChildNodes
                'select root's child node
                If xdRoot.Name = "E410F" Then
                    For Each xdBase As XmlNode In xdRoot.ChildNodes   'select base's child node
                        If xdBase.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each xdTable As XmlNode In xdBase.ChildNodes
                                Select Case xdTable.Name
                                    Case "Spread1"
                                        For Each xdColumn As XmlNode In xdTable.ChildNodes
                                            ' The first letter tells width from view; "Width" is
                                            ' five letters and "View" four, so Substring(5) and
                                            ' Substring(4) leave the column index, e.g. "Width12"
                                            ' gives 12.
                                            Select Case xdColumn.Name.Substring(0, 1)
                                                Case "W"
                                                    xdInd = CInt(xdColumn.Name.Substring(5))
                                                    ' Only the columns already listed under the key are
                                                    ' refreshed; no element is added here for a column
                                                    ' the grid gained since.
                                                    xdColumn.InnerText = FpSpread1.Sheets(0).Columns(xdInd).Width.ToString
                                                Case "V"
                                                    xdInd = CInt(xdColumn.Name.Substring(4))
                                                    xdColumn.InnerText = FpSpread1.Sheets(0).GetViewColumnFromModelColumn(xdInd).ToString
                                            End Select
                                        Next
                                End Select
                            Next
                            dblFlg = True
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            If Not dblFlg Then
                ' New key in an existing document: it is appended under the document element with
                ' the same shape as a fresh document.
                Dim xdRoot As XmlNode = strDom.DocumentElement
                Dim xdBase As XmlElement = strDom.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
                xdRoot.AppendChild(xdBase)

                Dim xdSpread1 As XmlElement = strDom.CreateElement("Spread1")
                xdBase.AppendChild(xdSpread1)
                For Each column As FarPoint.Win.Spread.Column In FpSpread1.Sheets(0).Columns
                    Dim xdSpread1Width As XmlElement = strDom.CreateElement("Width" & CStr(column.Index))
                    xdSpread1.AppendChild(xdSpread1Width)
                    xdSpread1Width.InnerText = column.Width.ToString
                    Dim xdSpread1View As XmlElement = strDom.CreateElement("View" & CStr(column.Index))
                    xdSpread1.AppendChild(xdSpread1View)
                    xdSpread1View.InnerText = FpSpread1.Sheets(0).GetViewColumnFromModelColumn(column.Index).ToString
                Next
            End If
        End If

        ' The flag is reused for the splitter search, so it must start False again.
        dblFlg = False
        Dim SCDom As XmlDocument = My.Settings.E410F_SplitContainer_SplitterDistance
        If IsNothing(SCDom) Then
            SCDom = New XmlDocument
            Dim xdDeclaration As XmlDeclaration = SCDom.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            SCDom.AppendChild(xdDeclaration)
            Dim SCRoot As XmlNode = SCDom.CreateElement("E410F")
            SCDom.AppendChild(SCRoot)
            ' Splitter key follows the grid key's pattern with "SplitContainer-" instead, e.g.
            ' "SplitContainer-1-2-3".
            Dim xdBase As XmlElement = SCDom.CreateElement("SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
            SCRoot.AppendChild(xdBase)

            Dim SCBase As XmlElement = SCDom.CreateElement("SplitContainer")
            xdBase.AppendChild(SCBase)

            Dim SCSpread1 As XmlElement = SCDom.CreateElement("SplitContainer1")
            SCBase.AppendChild(SCSpread1)
            SCSpread1.InnerText = SplitContainer1.SplitterDistance.ToString

            My.Settings.E410F_SplitContainer_SplitterDistance = SCDom
        Else
            For Each SCRoot As XmlNode In SCDom.ChildNodes
                'select root's child node
                If SCRoot.Name = "E410F" Then
                    For Each xdBase As XmlNode In SCRoot.ChildNodes   'select base's child node
                        ' Here the flag is set only when the key also holds a SplitContainer
                        ' element; a key without one gets a second key element appended.
                        If xdBase.Name = "SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each SCBase As XmlNode In xdBase.ChildNodes
                                If SCBase.Name = "SplitContainer" Then
                                    For Each SCSpread1 As XmlNode In SCBase.ChildNodes
                                        Select Case SCSpread1.Name
                                            Case "SplitContainer1"
                                                SCSpread1.InnerText = SplitContainer1.SplitterDistance.ToString
                                        End Select
                                    Next
                                    dblFlg = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            If Not dblFlg Then
                Dim SCRoot As XmlNode = SCDom.DocumentElement
                Dim xdBase As XmlElement = SCDom.CreateElement("SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
                SCRoot.AppendChild(xdBase)

                Dim SCBase As XmlElement = SCDom.CreateElement("SplitContainer")
                xdBase.AppendChild(SCBase)

                Dim SCSpread1 As XmlElement = SCDom.CreateElement("SplitContainer1")
                SCBase.AppendChild(SCSpread1)
                SCSpread1.InnerText = SplitContainer1.SplitterDistance.ToString
            End If
        End If

        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' The OLE view is closed before the form goes away; FormClosed runs later and touches only the
    ''' grids and splitter.
    ''' </summary>
    Private Sub E410F_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        _OLE_5.Close()
    End Sub

    Private Sub E410F_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Spread needs a grid before any focus event, since OLE_Ind and the double-click handlers
        ' read it.
        Spread = FpSpread1

        Try
            ' Column moving has to be on for the saved view order to be applied and changed.
            Me.FpSpread1.AllowColumnMove = True
            Dim XmlDom As XmlDocument = My.Settings.E410F_FpSpread_Columns
            If Not IsNothing(XmlDom) Then
                ' Reads the same layout FormClosed writes; only the first E410F root and the first
                ' matching key are used.
                For Each Root As XmlNode In XmlDom.ChildNodes
                    'select root's child node
                    If Root.Name = "E410F" Then
                        For Each Base As XmlNode In Root.ChildNodes   'select base's child node
                            If Base.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                                For Each SubBase As XmlNode In Base.ChildNodes
                                    Select Case SubBase.Name
                                        Case "Spread1"
                                            For Each Column As XmlNode In SubBase.ChildNodes
                                                Select Case Column.Name.Substring(0, 1)
                                                    Case "W"
                                                        Dim xdInd As Integer = CInt(Column.Name.Substring(5))
                                                        FpSpread1.Sheets(0).Columns(xdInd).Width = CInt(Column.InnerText)
                                                    Case "V"
                                                        Dim xdInd As Integer = CInt(Column.Name.Substring(4))
                                                        ' The saved text is the view position of model
                                                        ' column xdInd, so the pair is passed in that order.
                                                        FpSpread1.Sheets(0).SetModelColumnForViewColumn(CInt(Column.InnerText), xdInd)
                                                End Select
                                            Next
                                    End Select
                                Next
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
            Dim SCDom As XmlDocument = My.Settings.E410F_SplitContainer_SplitterDistance
            If Not IsNothing(SCDom) Then
                For Each Root As XmlNode In SCDom.ChildNodes
                    'select root's child node
                    If Root.Name = "E410F" Then
                        For Each SCRoot As XmlNode In Root.ChildNodes   'select base's child node
                            If SCRoot.Name = "SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                                For Each SCBase As XmlNode In SCRoot.ChildNodes
                                    If SCBase.Name = "SplitContainer" Then
                                        For Each SCSpread1 As XmlNode In SCBase.ChildNodes
                                            Select Case SCSpread1.Name
                                                Case "SplitContainer1"
                                                    ' Restored only after the columns, inside the same
                                                    ' Try; a bad column entry throws before this and
                                                    ' leaves the splitter at its designed position.
                                                    SplitContainer1.SplitterDistance = CInt(SCSpread1.InnerText)
                                            End Select
                                        Next
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            ' A damaged layout is only logged, so the form still opens with whatever layout was
            ' applied before the failure.
            Log(1, ex.Message, EventLogEntryType.Error)
        End Try

        ' Context menus are attached outside the Try, so they are set even when the layout could
        ' not be restored.
        Me.FpSpread1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.FpSpread1.ContextMenuStrip = N100F.p03
        Me.SplitContainer1.Panel2.ContextMenuStrip = N100F.p09
        Me._Label_5.ContextMenuStrip = N100F.p09

    End Sub

    ''' <summary>
    ''' Clicking a checkbox column counts as an edit: the change flags are raised and Change_End is
    ''' told; other button columns do nothing here.
    ''' </summary>
    Private Sub FpSpread_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles FpSpread1.ButtonClicked, FpSpread2.ButtonClicked
        Dim intInd As Integer = sender.Tag
        Dim dlgc As New ModuB.GridColumn_Parameter
        frm.GridArray_Get(intInd, sender.ActiveSheet.ActiveColumnIndex, dlgc)

        Select Case dlgc.strCon
            Case "checkbox"
                intChange = -1
                frm.intChange = True
                If Change_End(frm, intTool, lngUID, 0) Then
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Clicking column 0 switches the sheet to extended selection so several rows can be picked;
    ''' any other column returns it to normal cell editing.
    ''' </summary>
    Private Sub FpSpread_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles FpSpread1.CellClick, FpSpread2.CellClick
        If e.Column = 0 Then
            sender.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Else
            sender.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        End If
    End Sub

    Private Sub FpSpread_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles FpSpread1.Change, FpSpread2.Change
        ' Only a change in the last row whose label is "*" (the blank new-row line) creates a data
        ' row; edits to existing rows go through EditChange.
        If e.Row = sender.ActiveSheet.RowCount - 1 Then
            If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                Dim lngInd As Integer = sender.tag
                Dim dlgc As New ModuB.GridColumn_Parameter
                ' Parameters are read for the changed column, and its bytKub and lngRec are
                ' written into the key columns.
                frm.GridArray_Get(lngInd, e.Column, dlgc)

                sender.ActiveSheet.SetValue(e.Row, 0, intTool + 20)
                sender.ActiveSheet.SetValue(e.Row, 1, lngUID)
                sender.ActiveSheet.SetValue(e.Row, 2, dlgc.bytKub)
                sender.ActiveSheet.SetValue(e.Row, 3, dlgc.lngRec)
                ' sender is passed so NextInt002 picks the counter of the grid being edited.
                sender.ActiveSheet.SetValue(e.Row, 4, NextInt002(sender))
                sender.ActiveSheet.AddRowToDataSource(e.Row, True)

                E400B.E400Mei(Me, lngInd, 20, dlgc.bytKub, dlgc.lngTbl, dlgc.lngRec, 0)
                E400B.E400Ole(Me, lngInd, 20, dlgc.bytKub, dlgc.lngTbl, dlgc.lngRec, e.Row)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Any typed change marks the form as changed so TableAdapter_Update will save, and Change_End
    ''' is told at once.
    ''' </summary>
    Private Sub FpSpread_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles FpSpread1.EditChange, FpSpread2.EditChange

        intChange = -1
        frm.intChange = True
        If Change_End(frm, intTool, lngUID, 0) Then
        End If

    End Sub

    Private Sub FpSpread_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles FpSpread1.EditModeOn, FpSpread2.EditModeOn
        Dim intInd As Integer = sender.Tag
        Dim dlgc As New ModuB.GridColumn_Parameter
        frm.GridArray_Get(intInd, sender.ActiveSheet.ActiveColumnIndex, dlgc)

        ' The column type decides the action. Command text columns keep the editing control for
        ' ec_DropDown; OLE columns open the attachment, creating its row first when the active row
        ' is the blank last line.
        Select Case dlgc.strCon
            Case "imtext_command", "imtext_multi_command"
                Spread = sender
                ec = sender.EditingControl
            Case "ole_command"
                Dim strFile As String = ""
                Dim lng002 As Integer
                If OLE_Ind(intInd, strFile, lng002) Then
                    ' While _Label_5 is visible the attachment is not loaded yet, so OLE_File runs
                    ' first and the label is hidden only when it succeeds.
                    If _Label_5.Visible() Then
                        If OLE_File(Me, strFile, _Label_5.Visible) Then
                            _Label_5.Visible() = False
                            If OLE_Edit_Hyo(Me, intInd, strFile, lng002) Then
                                intChange = -1
                                frm.intChange = True
                                If Change_End(frm, intTool, lngUID, 0) Then
                                End If
                            End If
                        End If
                    Else
                        If OLE_Edit_Hyo(Me, intInd, strFile, lng002) Then
                            intChange = -1
                            frm.intChange = True
                            If Change_End(frm, intTool, lngUID, 0) Then
                            End If
                        End If
                    End If
                Else
                    ' No row was found; a new one is made only on the last (blank) line, never
                    ' over an existing empty row.
                    If sender.Sheets(0).ActiveRowIndex = sender.Sheets(0).RowCount - 1 Then
                        If OLE_New(intInd, strFile, lng002) Then
                            If OLE_File(Me, strFile, _Label_5.Visible) Then
                                _Label_5.Visible() = False
                                If OLE_Edit_Hyo(Me, intInd, strFile, lng002) Then
                                    intChange = -1
                                    frm.intChange = True
                                    If Change_End(frm, intTool, lngUID, 0) Then
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Dropdown of a command text column: fetches master data for the active column, then brings
    ''' the E900F/M500F pair forward, and leaves edit mode.
    ''' </summary>
    Private Sub ec_DropDown(ByVal sender As Object, ByVal e As FarPoint.Win.DropDownEventArgs) Handles ec.DropDown
        Dim intInd As Integer = Spread.Tag
        Dim dlgc As New ModuB.GridColumn_Parameter
        frm.GridArray_Get(intInd, Spread.ActiveSheet.ActiveColumnIndex, dlgc)

        Select Case dlgc.strCon
            Case "imtext_command", "imtext_multi_command"
                Master_Get(Me, 1, intInd, Spread.ActiveSheet.ActiveColumnIndex)
                For Each c As Object In My.Application.OpenForms
                    If c.Name = "E900F" Then
                        ' When E900F's second radio button is already checked, the first open
                        ' M500F is activated; otherwise the button is checked instead.
                        If c.RadioButtonArray(1).Checked = True Then
                            For Each m As Object In My.Application.OpenForms
                                If m.Name = "M500F" Then
                                    m.Activate()
                                    Exit For
                                End If
                            Next
                        Else
                            c.RadioButtonArray(1).Checked() = True
                        End If
                        Exit For
                    End If
                Next
                ' Edit mode is ended whichever branch ran, even when E900F is not open.
                Spread.EditMode = False
        End Select
    End Sub

    ''' <summary>
    ''' Focus decides which grid later actions use: Spread for the OLE helpers and Panel1's Tag for
    ''' the grid index.
    ''' </summary>
    Private Sub FpSpread_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles FpSpread1.GotFocus, FpSpread2.GotFocus
        Got_Focus(sender)
        Spread = sender
        Panel1.Tag = sender.tag
    End Sub

    Private Sub FpSpread_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles FpSpread1.LeaveCell, FpSpread2.LeaveCell
        Dim intInd As Integer = sender.tag
        Dim dlgc As New ModuB.GridColumn_Parameter
        frm.GridArray_Get(intInd, 0, dlgc)
        ' The attachment view is refreshed only when the row changes, not when moving between
        ' cells of the same row.
        If e.NewRow <> e.Row Then
            E400B.E400Ole(Me, intInd, 20, dlgc.bytKub, dlgc.lngTbl, dlgc.lngRec, e.NewRow)
        End If
    End Sub

    Private Sub FpSpread_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles FpSpread1.LostFocus, FpSpread2.LostFocus
        Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' A right-click records the grid and makes this form the one N100F's context menus act on; a
    ''' left-click is left to the grid.
    ''' </summary>
    Private Sub FpSpread_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FpSpread1.MouseDown, FpSpread2.MouseDown
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                intInd = CInt(sender.tag)
                N100F.actFrm = Me
        End Select
    End Sub

    Private Sub _Label_5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Label_5.DoubleClick
        Dim intInd As Short
        Dim lng002 As Integer
        Dim strFile As String = ""
        If OLE_Ind(intInd, strFile, lng002) Then
            If OLE_File(Me, strFile, sender.Visible) Then
                sender.Visible() = False
                If OLE_Edit_Hyo(Me, intInd, strFile, lng002) Then
                    intChange = -1
                    frm.intChange = True
                    If Change_End(frm, intTool, lngUID, 0) Then
                    End If
                End If
            End If
        Else
            ' OLE_Ind has already filled intInd from the Tag of the grid last focused (Spread), so
            ' OLE_New works on the same grid.
            If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                If OLE_New(intInd, strFile, lng002) Then
                    If OLE_File(Me, strFile, sender.Visible) Then
                        sender.Visible() = False
                        If OLE_Edit_Hyo(Me, intInd, strFile, lng002) Then
                            intChange = -1
                            frm.intChange = True
                            If Change_End(frm, intTool, lngUID, 0) Then
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right-click on the label registers this form with N100F and builds its menu through
    ''' K000_FJMnu.
    ''' </summary>
    Private Sub _Label_5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _Label_5.MouseDown
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                N100F.actFrm = Me
                K000_FJMnu(Me)
        End Select
    End Sub

    Private Sub SplitContainer1_Panel2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer1.Panel2.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub SplitContainer1_Panel2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer1.Panel2.LostFocus
        Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' Clicking the panel gives it focus, so its GotFocus and LostFocus handlers run like the
    ''' grids'.
    ''' </summary>
    Private Sub SplitContainer1_Panel2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel2.MouseClick
        sender.Focus()
    End Sub

    ''' <summary>
    ''' Unlike the label, a double-click here only opens an attachment that exists; it never creates
    ''' a row or loads the file first.
    ''' </summary>
    Private Sub SplitContainer1_Panel2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel2.MouseDoubleClick
        Dim intInd As Short
        Dim lng002 As Integer
        Dim strFile As String = ""
        If OLE_Ind(intInd, strFile, lng002) Then
            If OLE_Edit_Hyo(Me, intInd, strFile, lng002) Then
                intChange = -1
                frm.intChange = True
                If Change_End(frm, intTool, lngUID, 0) Then
                End If
            End If
        End If
    End Sub

    Private Sub SplitContainer1_Panel2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.Panel2.MouseDown
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                N100F.actFrm = Me
                K000_FJMnu(Me)
        End Select
    End Sub

    ''' <summary>
    ''' The next int002 of the grid's table; each grid numbers its rows on its own.
    ''' </summary>
    Private Function NextInt002(ByVal sp As Object) As Integer
        ' Any grid other than FpSpread2, FpSpread1 included, draws from the t_0050 counter. If
        ' t_0051_int002_Count is 5, the next FpSpread2 row gets 6 and the counter keeps 6.
        If sp Is FpSpread2 Then
            t_0051_int002_Count += 1
            Return t_0051_int002_Count
        End If
        t_0050_int002_Count += 1
        Return t_0050_int002_Count
    End Function

    ''' <summary>
    ''' After the splitter moves, the OLE view is re-set for FpSpread1's grid index and refreshed;
    ''' nothing happens before that grid has a Tag.
    ''' </summary>
    Private Sub SplitContainer_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        If FpSpread1.Tag IsNot Nothing Then
            If OLE_Set(frm, CInt(FpSpread1.Tag), Me) Then
                _OLE_5.Refresh()
            End If
        End If
    End Sub

End Class
