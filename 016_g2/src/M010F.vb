' A Windows Forms editor that shows four FarPoint Spread grids as a chain of levels 0 to 3, with a
' radio-button group that switches between read-only viewing (mode 0) and editing (mode 1). In
' every grid, the active row is passed with the next level number to M010B.M010Mei. Switching to
' edit takes a Common.Master lock and calls M010B.M010DelDat and M010GetDat. Switching back writes
' the four table adapters, runs further M010B steps when edits were flagged, and releases the
' lock. The shared flags intLoc and intChange carry that state between the grid event handlers and
' the mode switch. bytKub, lngTbl and lngRec must be set before the form loads, because they name
' the lock and the XML keys under which M010F_Load restores, and M010F_FormClosed saves, column
' layout and splitter positions in My.Settings.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class M010F
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set by TDBGrid_EditModeOn to the grid whose editor is hooked through ec, and read in
	''' ec_DropDown; it stays Nothing until a command-type cell is first edited in mode 1.
	''' </summary>
	Dim Spread As FarPoint.Win.Spread.FpSpread
	
	''' <summary>
	''' Set to -1 in M010F_Load.
	''' </summary>
	Public intCancel As Short
	''' <summary>
	''' -1 once any grid editor reports a change through TDBGrid_EditChange, and 0 after load and
	''' after the switch back to mode 0; when it is -1 at that switch, the extra M010DelDat and
	''' M010PutDat steps run.
	''' </summary>
	Public intChange As Short
	''' <summary>
	''' -1 while this form holds the Master lock taken in edit mode, else 0; it also selects the
	''' level offset bytL (20 when -1, 0 otherwise) that is passed to M010Mei and added to column 0
	''' of new rows.
	''' </summary>
	Public intLoc As Short
	Public intMode As Short
	''' <summary>
	''' bytKub, lngTbl and lngRec must be set before the form loads, because they build the XML keys
	''' (bytKub 1, lngTbl 2010, lngRec 5 give Spread-1-2010-5) and are passed to every M010B and
	''' Master call.
	''' </summary>
	Public bytKub As Byte
	Public lngTbl As Integer
	Public lngRec As Integer
	''' <summary>
	''' Threshold used by TDBGrid_Change for rows that already exist: a row whose column 2 holds a
	''' value below this number gets column 4 set to 1.
	''' </summary>
	Public lngUser As Integer = 100000000
	Public intInd As Short
	Public intFind As Short
	Public frm As N100F
	Public frmM900 As M900F
	''' <summary>
	''' Becomes True in M010F_Shown; the option handler refreshes the grids through M010Mei only
	''' after that, so checked-state changes made before the form is shown skip the refresh.
	''' </summary>
	Public blnShown As Boolean

    ''' <summary>
    ''' One Grid_Parameter per grid, indexed by the grid's Tag (0 to 3), each holding a Column array
    ''' of per-column settings that GridArray_Get supplies to the change, edit-mode and drop-down
    ''' handlers.
    ''' </summary>
    Public GridArray() As Grid_Parameter

    ''' <summary>
    ''' ReDim Preserve sets the upper bound to intInd, so the array ends with intInd + 1 entries,
    ''' keeping those up to intInd and dropping any above it; that entry's Column array is then
    ''' given upper bound intColumn in the same way.
    ''' </summary>
    Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim Preserve GridArray(intInd)
        ReDim Preserve GridArray(intInd).Column(intColumn)
    End Sub

    ''' <summary>
    ''' Stores GCP at grid intInd, column intColumn; both indexes must already exist from
    ''' GridArray_ReDim.
    ''' </summary>
    Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GridArray(intInd).Column(intColumn) = GCP
    End Sub

    ''' <summary>
    ''' Fills the caller's GCP through ByRef, so callers create a GridColumn_Parameter, pass it in
    ''' and read its fields afterwards; an index outside the bounds set by GridArray_ReDim raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GCP = GridArray(intInd).Column(intColumn)
    End Sub

    ''' <summary>
    ''' Number of grid entries, one more than the upper bound; the mode switch uses Count - 1 as the
    ''' highest configured grid index, so 3 entries give 2, grids 1 and 2 are handled and grid 3 is
    ''' not.
    ''' </summary>
    Public Function GridArray_Count() As Integer
        Return GridArray.Count
    End Function

    ''' <summary>
    ''' Number of column entries for grid intInd, one more than the upper bound given in
    ''' GridArray_ReDim.
    ''' </summary>
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        Return GridArray(intInd).Column.Count
    End Function

    ''' <summary>
    ''' Running counters, one per grid (t_2010 for grid 0 up to t_2013 for grid 3); TDBGrid_Change
    ''' increments the one for the edited grid and writes it to column 2 of each row added through
    ''' the new-row line.
    ''' </summary>
    Public Property t_2010_int001_Count() As Integer

    Public Property t_2011_int001_Count() As Integer

    Public Property t_2012_int001_Count() As Integer

    Public Property t_2013_int001_Count() As Integer

    ''' <summary>
    ''' Writes each dataset back through its table adapter in the order t_2010, t_2011, t_2012,
    ''' t_2013, with AcceptChanges after each, and returns True only when all four succeed. Any
    ''' exception stops the sequence, is logged and shown with the form caption, and yields False;
    ''' tables written before the failing one stay written and accepted.
    ''' </summary>
    Public Function TableAdapter_Update() As Boolean

        Try
            T_2010_TableAdapter.Update(Me.T_2010_DataSet.t_2010)
            Me.T_2010_DataSet.t_2010.AcceptChanges()
            T_2011_TableAdapter.Update(Me.T_2011_DataSet.t_2011)
            Me.T_2011_DataSet.t_2011.AcceptChanges()
            T_2012_TableAdapter.Update(Me.T_2012_DataSet.t_2012)
            Me.T_2012_DataSet.t_2012.AcceptChanges()
            T_2013_TableAdapter.Update(Me.T_2013_DataSet.t_2013)
            Me.T_2013_DataSet.t_2013.AcceptChanges()

            Return True
        Catch ex As Exception
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            MessageBox.Show(Me.Text & vbCr & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each time this form is activated, the first radio button on the first open form named M900F
    ''' is checked; the local Object variable hides the field frmM900, and its members are
    ''' late-bound, which Option Strict Off permits.
    ''' </summary>
    Private Sub M010F_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim frmM900 As Object

        For Each frmM900 In My.Application.OpenForms
            If frmM900.Name = "M900F" Then
                frmM900.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next frmM900

    End Sub
	
	''' <summary>
	''' Passes this form and the five values straight to M010B.M010Mnu; ByRef lets that routine
	''' change the caller's variables.
	''' </summary>
	Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
		M010B.M010Mnu(Me, mn0, mn1, mn2, mn3, mn4)
	End Sub
	
	''' <summary>
	''' Restores window bounds and state and lets columns be dragged. It then reapplies the column
	''' widths, column order and splitter positions saved for the current bytKub-lngTbl-lngRec key,
	''' and resets intCancel and intChange.
	''' </summary>
	Private Sub M010F_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim XmlD As Xml.XmlDocument
        Dim XmlD2 As Xml.XmlDocument
        Dim XN, XN0, XN1, XN2, XN3 As Xml.XmlNode

        ' Bounds are restored only when the saved state is Normal; for a saved maximized or
        ' minimized state the designer bounds stay, and only WindowState is applied below.
        If My.Settings.M010F_WindowState = FormWindowState.Normal Then
            ' A saved location equal to New Point, i.e. (0,0), counts as never saved: the form
            ' opens at the top-left with the working-area height and the working-area width less
            ' 140. A form really closed at (0,0) therefore also gets this default size.
            If My.Settings.M010F_Location = New Point Then
                Me.Location = New Point(0, 0)
                Me.Size = New Size(System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, System.Windows.Forms.SystemInformation.WorkingArea.Height)
            Else
                ' Screen_Check decides whether the saved top-left point is still usable; when it
                ' is not, the same default bounds as above are used.
                If Screen_Check(My.Settings.M010F_Location.X, My.Settings.M010F_Location.Y) Then
                    Me.Location = My.Settings.M010F_Location
                    Me.Size = My.Settings.M010F_Size
                Else
                    Me.Location = New Point(0, 0)
                    Me.Size = New Size(System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, System.Windows.Forms.SystemInformation.WorkingArea.Height)
                End If
            End If
        End If
        ' Applied after the bounds, so a maximized state takes effect on top of whatever bounds
        ' were set above.
        Me.WindowState = My.Settings.M010F_WindowState

        Dim index As Integer

        ' Users may drag columns in all four grids; the resulting order is what the ViewN entries
        ' save and restore.
        With _TDBGrid_0
            .AllowColumnMove = True
        End With
        With _TDBGrid_1
            .AllowColumnMove = True
        End With
        With _TDBGrid_2
            .AllowColumnMove = True
        End With
        With _TDBGrid_3
            .AllowColumnMove = True
        End With

        ' Column layout XML has the shape M010F > Spread-{bytKub}-{lngTbl}-{lngRec} >
        ' Spread0..Spread3 > WidthN and ViewN, where N is the model column index; M010F_FormClosed
        ' writes the same shape. Nothing is applied when the setting is Nothing or the key element
        ' is absent.
        XmlD2 = My.Settings.M010F_FpSpread_Columns
        If Not IsNothing(XmlD2) Then
            For Each XN0 In XmlD2.ChildNodes
                ' Only the first M010F element and the first element matching the key are used,
                ' because the Exit For statements end the search there.
                If XN0.Name = "M010F" Then
                    For Each XN1 In XN0.ChildNodes
                        If XN1.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each XN In XN1.ChildNodes
                                Select Case XN.Name
                                    Case "Spread0"
                                        For Each XN2 In XN.ChildNodes
                                            ' The first letter picks the kind. For Width7,
                                            ' Substring(5) gives 7 and the text is that column's
                                            ' width. For View7, Substring(4) gives 7 and the text
                                            ' is the view position saved for model column 7,
                                            ' passed back through SetModelColumnForViewColumn.
                                            ' CInt throws on text that is not a number, and this
                                            ' handler does not catch it.
                                            Select Case XN2.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(XN2.Name.Substring(5))
                                                    _TDBGrid_0.Sheets(0).Columns(index).Width = CInt(XN2.InnerText)
                                                Case "V"
                                                    index = CInt(XN2.Name.Substring(4))
                                                    _TDBGrid_0.Sheets(0).SetModelColumnForViewColumn(CInt(XN2.InnerText), index)
                                            End Select
                                        Next
                                    ' Spread1 to Spread3 repeat the same name parsing for grids 1,
                                    ' 2 and 3.
                                    Case "Spread1"
                                        For Each XN2 In XN.ChildNodes
                                            Select Case XN2.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(XN2.Name.Substring(5))
                                                    _TDBGrid_1.Sheets(0).Columns(index).Width = CInt(XN2.InnerText)
                                                Case "V"
                                                    index = CInt(XN2.Name.Substring(4))
                                                    _TDBGrid_1.Sheets(0).SetModelColumnForViewColumn(CInt(XN2.InnerText), index)
                                            End Select
                                        Next
                                    Case "Spread2"
                                        For Each XN2 In XN.ChildNodes
                                            Select Case XN2.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(XN2.Name.Substring(5))
                                                    _TDBGrid_2.Sheets(0).Columns(index).Width = CInt(XN2.InnerText)
                                                Case "V"
                                                    index = CInt(XN2.Name.Substring(4))
                                                    _TDBGrid_2.Sheets(0).SetModelColumnForViewColumn(CInt(XN2.InnerText), index)
                                            End Select
                                        Next
                                    Case "Spread3"
                                        For Each XN2 In XN.ChildNodes
                                            Select Case XN2.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(XN2.Name.Substring(5))
                                                    _TDBGrid_3.Sheets(0).Columns(index).Width = CInt(XN2.InnerText)
                                                Case "V"
                                                    index = CInt(XN2.Name.Substring(4))
                                                    _TDBGrid_3.Sheets(0).SetModelColumnForViewColumn(CInt(XN2.InnerText), index)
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

        ' intChange starts at 0, so leaving edit mode skips the write-back steps until a grid edit
        ' sets it to -1.
        intCancel = -1
        intChange = 0

        ' Splitter XML has the shape M010F > SplitContainer-{key} > SplitContainer >
        ' SplitContainer1..3, each holding a SplitterDistance; the same first-match rules as the
        ' column layout apply.
        XmlD = My.Settings.M010F_SplitContainer_SplitterDistance
        If Not IsNothing(XmlD) Then
            For Each XN0 In XmlD.ChildNodes
                If XN0.Name = "M010F" Then
                    For Each XN1 In XN0.ChildNodes
                        If XN1.Name = "SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each XN2 In XN1.ChildNodes
                                If XN2.Name = "SplitContainer" Then
                                    For Each XN3 In XN2.ChildNodes
                                        Select Case XN3.Name
                                            Case "SplitContainer1"
                                                SplitContainer1.SplitterDistance = CInt(XN3.InnerText)
                                            Case "SplitContainer2"
                                                SplitContainer2.SplitterDistance = CInt(XN3.InnerText)
                                            Case "SplitContainer3"
                                                SplitContainer3.SplitterDistance = CInt(XN3.InnerText)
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
        ' The same VisualStyles value, cast from an integer, is applied to all four grids after
        ' the layout is restored.
        _TDBGrid_0.VisualStyles = CType(2, FarPoint.Win.VisualStyles)
        _TDBGrid_1.VisualStyles = CType(2, FarPoint.Win.VisualStyles)
        _TDBGrid_2.VisualStyles = CType(2, FarPoint.Win.VisualStyles)
        _TDBGrid_3.VisualStyles = CType(2, FarPoint.Win.VisualStyles)
    End Sub

    ''' <summary>
    ''' When the form is visible, M010B.M010Fun decides whether closing is cancelled, and True keeps
    ''' the form open; a hidden form keeps the Cancel value already in eventArgs.
    ''' </summary>
    Private Sub M010F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If Me.Visible Then
            Cancel = M010B.M010Fun(Me)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Saves window bounds and state, then writes the current column widths and view order of all
    ''' four grids and the three splitter distances into the XML settings under the current key. It
    ''' creates the document or the key element when missing, and finally saves My.Settings.
    ''' </summary>
    Private Sub M010F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim bln As Boolean
        Dim xmlD0, xmlD, xmlD2 As Xml.XmlDocument
        Dim x1, x2, x3, x4 As Xml.XmlNode
        Dim xE1, xE2, xE3 As Xml.XmlElement
        Dim dc As Xml.XmlDeclaration

        ' Bounds are stored only in the Normal state, so closing while maximized or minimized
        ' keeps the last normal bounds; the state itself is always stored.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.M010F_Location = Me.Location
            My.Settings.M010F_Size = Me.Size
        End If
        My.Settings.M010F_WindowState = Me.WindowState

        Dim index As Integer
        Dim Tbl_Col As FarPoint.Win.Spread.Column

        xmlD2 = My.Settings.M010F_FpSpread_Columns
        ' When no layout has been saved yet, a new document is built with a declaration, the root
        ' M010F and one key element holding Spread0 to Spread3.
        If IsNothing(xmlD2) Then
            xmlD = New Xml.XmlDocument
            dc = xmlD.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlD.AppendChild(dc)
            x1 = xmlD.CreateElement("M010F")
            xmlD.AppendChild(x1)
            xE2 = xmlD.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
            x1.AppendChild(xE2)

            xE1 = xmlD.CreateElement("Spread0")
            xE2.AppendChild(xE1)

            With _TDBGrid_0.Sheets(0)
                For Each Tbl_Col In .Columns
                    ' Each column produces a WidthN and a ViewN element, N being the model index;
                    ' ViewN holds the view position, which is what M010F_Load reads back.
                    xE3 = xmlD.CreateElement("Width" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = Tbl_Col.Width.ToString
                    xE3 = xmlD.CreateElement("View" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                Next
            End With

            xE1 = xmlD.CreateElement("Spread1")
            xE2.AppendChild(xE1)
            With _TDBGrid_1.Sheets(0)
                For Each Tbl_Col In .Columns
                    xE3 = xmlD.CreateElement("Width" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = Tbl_Col.Width.ToString
                    xE3 = xmlD.CreateElement("View" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                Next
            End With
            xE1 = xmlD.CreateElement("Spread2")
            xE2.AppendChild(xE1)
            With _TDBGrid_2.Sheets(0)
                For Each Tbl_Col In .Columns
                    xE3 = xmlD.CreateElement("Width" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = Tbl_Col.Width.ToString
                    xE3 = xmlD.CreateElement("View" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                Next
            End With

            xE1 = xmlD.CreateElement("Spread3")
            xE2.AppendChild(xE1)
            With _TDBGrid_3.Sheets(0)
                For Each Tbl_Col In .Columns
                    xE3 = xmlD.CreateElement("Width" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = Tbl_Col.Width.ToString
                    xE3 = xmlD.CreateElement("View" & Tbl_Col.Index)
                    xE1.AppendChild(xE3)
                    xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                Next
            End With
            ' Only the new document needs assigning; in the other branch the nodes of the existing
            ' document are edited directly.
            My.Settings.M010F_FpSpread_Columns = xmlD
        Else
            ' For an existing document, only elements already present under the key are refreshed,
            ' so a column that has no WidthN/ViewN entries is not written; bln records that the
            ' key was found.
            For Each x1 In xmlD2.ChildNodes
                If x1.Name = "M010F" Then
                    For Each x2 In x1.ChildNodes
                        If x2.Name = "Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each x3 In x2.ChildNodes
                                Select Case x3.Name
                                    Case "Spread0"
                                        For Each x4 In x3.ChildNodes
                                            ' Same name parsing as in M010F_Load, but here the
                                            ' element text is replaced with the grid's current
                                            ' width or view position.
                                            Select Case x4.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(x4.Name.Substring(5))
                                                    x4.InnerText = _TDBGrid_0.Sheets(0).Columns(index).Width.ToString
                                                Case "V"
                                                    index = CInt(x4.Name.Substring(4))
                                                    x4.InnerText = _TDBGrid_0.Sheets(0).GetViewColumnFromModelColumn(index).ToString
                                            End Select
                                        Next
                                    Case "Spread1"
                                        For Each x4 In x3.ChildNodes
                                            Select Case x4.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(x4.Name.Substring(5))
                                                    x4.InnerText = _TDBGrid_1.Sheets(0).Columns(index).Width.ToString
                                                Case "V"
                                                    index = CInt(x4.Name.Substring(4))
                                                    x4.InnerText = _TDBGrid_1.Sheets(0).GetViewColumnFromModelColumn(index).ToString
                                            End Select
                                        Next
                                    Case "Spread2"
                                        For Each x4 In x3.ChildNodes
                                            Select Case x4.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(x4.Name.Substring(5))
                                                    x4.InnerText = _TDBGrid_2.Sheets(0).Columns(index).Width.ToString
                                                Case "V"
                                                    index = CInt(x4.Name.Substring(4))
                                                    x4.InnerText = _TDBGrid_2.Sheets(0).GetViewColumnFromModelColumn(index).ToString
                                            End Select
                                        Next
                                    Case "Spread3"
                                        For Each x4 In x3.ChildNodes
                                            Select Case x4.Name.Substring(0, 1)
                                                Case "W"
                                                    index = CInt(x4.Name.Substring(5))
                                                    x4.InnerText = _TDBGrid_3.Sheets(0).Columns(index).Width.ToString
                                                Case "V"
                                                    index = CInt(x4.Name.Substring(4))
                                                    x4.InnerText = _TDBGrid_3.Sheets(0).GetViewColumnFromModelColumn(index).ToString
                                            End Select
                                        Next
                                End Select
                            Next
                            bln = True
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            ' When the key is not found, a full key element is appended under the document's root
            ' element, built the same way as in the new-document branch.
            If Not bln Then
                x2 = xmlD2.DocumentElement
                xE1 = xmlD2.CreateElement("Spread-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
                x2.AppendChild(xE1)
                xE2 = xmlD2.CreateElement("Spread0")
                xE1.AppendChild(xE2)
                With _TDBGrid_0.Sheets(0)
                    For Each Tbl_Col In .Columns
                        xE3 = xmlD2.CreateElement("Width" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = Tbl_Col.Width.ToString
                        xE3 = xmlD2.CreateElement("View" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                    Next
                End With
                xE2 = xmlD2.CreateElement("Spread1")
                xE1.AppendChild(xE2)
                With _TDBGrid_1.Sheets(0)
                    For Each Tbl_Col In .Columns
                        xE3 = xmlD2.CreateElement("Width" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = Tbl_Col.Width.ToString
                        xE3 = xmlD2.CreateElement("View" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                    Next
                End With
                xE2 = xmlD2.CreateElement("Spread2")
                xE1.AppendChild(xE2)
                With _TDBGrid_2.Sheets(0)
                    For Each Tbl_Col In .Columns
                        xE3 = xmlD2.CreateElement("Width" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = Tbl_Col.Width.ToString
                        xE3 = xmlD2.CreateElement("View" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                    Next
                End With
                xE2 = xmlD2.CreateElement("Spread3")
                xE1.AppendChild(xE2)
                With _TDBGrid_3.Sheets(0)
                    For Each Tbl_Col In .Columns
                        xE3 = xmlD2.CreateElement("Width" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = Tbl_Col.Width.ToString
                        xE3 = xmlD2.CreateElement("View" & Tbl_Col.Index)
                        xE2.AppendChild(xE3)
                        xE3.InnerText = .GetViewColumnFromModelColumn(Tbl_Col.Index).ToString
                    Next
                End With
            End If
        End If
        ' bln is reused for the splitter section, so it must be cleared; if it stayed True from
        ' the column section, a missing splitter key would never be added.
        bln = False
        xmlD0 = My.Settings.M010F_SplitContainer_SplitterDistance
        ' When no splitter settings exist yet, a new document is built with the three
        ' SplitterDistance values under the current key.
        If IsNothing(xmlD0) Then
            xmlD = New Xml.XmlDocument
            dc = xmlD.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlD.AppendChild(dc)
            x1 = xmlD.CreateElement("M010F")
            xmlD.AppendChild(x1)
            xE2 = xmlD.CreateElement("SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
            x1.AppendChild(xE2)
            xE1 = xmlD.CreateElement("SplitContainer")
            xE2.AppendChild(xE1)
            xE3 = xmlD.CreateElement("SplitContainer1")
            xE1.AppendChild(xE3)
            xE3.InnerText = SplitContainer1.SplitterDistance.ToString
            xE3 = xmlD.CreateElement("SplitContainer2")
            xE1.AppendChild(xE3)
            xE3.InnerText = SplitContainer2.SplitterDistance.ToString
            xE3 = xmlD.CreateElement("SplitContainer3")
            xE1.AppendChild(xE3)
            xE3.InnerText = SplitContainer3.SplitterDistance.ToString
            My.Settings.M010F_SplitContainer_SplitterDistance = xmlD
        Else
            For Each x1 In xmlD0.ChildNodes
                If x1.Name = "M010F" Then
                    For Each x2 In x1.ChildNodes
                        If x2.Name = "SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString Then
                            For Each x3 In x2.ChildNodes
                                ' bln is set only when the inner SplitContainer element is found;
                                ' a key element without it leads to another key element of the
                                ' same name being appended below.
                                If x3.Name = "SplitContainer" Then
                                    For Each x4 In x3.ChildNodes
                                        Select Case x4.Name
                                            Case "SplitContainer1"
                                                x4.InnerText = SplitContainer1.SplitterDistance.ToString
                                            Case "SplitContainer2"
                                                x4.InnerText = SplitContainer2.SplitterDistance.ToString
                                            Case "SplitContainer3"
                                                x4.InnerText = SplitContainer3.SplitterDistance.ToString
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
            ' When the key, or its SplitContainer element, is not found, a new key element with
            ' all three distances is appended under the root.
            If Not bln Then
                x2 = xmlD0.DocumentElement
                xE1 = xmlD0.CreateElement("SplitContainer-" & bytKub.ToString & "-" & lngTbl.ToString & "-" & lngRec.ToString)
                x2.AppendChild(xE1)
                xE2 = xmlD0.CreateElement("SplitContainer")
                xE1.AppendChild(xE2)
                xE3 = xmlD0.CreateElement("SplitContainer1")
                xE2.AppendChild(xE3)
                xE3.InnerText = SplitContainer1.SplitterDistance.ToString
                xE3 = xmlD0.CreateElement("SplitContainer2")
                xE2.AppendChild(xE3)
                xE3.InnerText = SplitContainer2.SplitterDistance.ToString
                xE3 = xmlD0.CreateElement("SplitContainer3")
                xE2.AppendChild(xE3)
                xE3.InnerText = SplitContainer3.SplitterDistance.ToString
            End If
        End If
        ' Both XML documents and the window bounds and state are persisted by this one save.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the button losing its check and the one gaining it, and only
    ''' the newly checked button is acted on. The value from Option_Value_Get picks the mode: 0 is
    ''' read-only viewing, 1 is editing under a Master lock.
    ''' </summary>
    Private Sub Option_Renamed_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles Option_Renamed.CheckedChanged

        Dim bytL As Byte
        Dim intIdx As Short
        If eventSender.Checked Then
            intIdx = Option_Renamed.GetIndex(eventSender)

            Dim Master As New Common.Master
            Select Case Option_Value_Get(Option_Renamed)
                Case 0
                    ' Leaving edit mode does work only if the lock was taken (intLoc = -1). With
                    ' pending edits (intChange = -1), the adapters are written first, and AndAlso
                    ' runs M010DelDat with 0 only if that write returned True. M010PutDat with 20
                    ' and 0, M010DelDat with 20, and a close and reopen through S000B follow, each
                    ' only if the previous step returned True.
                    If intLoc = -1 Then
                        If intChange = -1 Then
                            If TableAdapter_Update() AndAlso M010B.M010DelDat(Me, CType(0, Byte), bytKub, lngTbl, lngRec) Then
                                If M010B.M010PutDat(Me, CType(20, Byte), CType(0, Byte), bytKub, lngTbl, lngRec) Then
                                    If M010B.M010DelDat(Me, CType(20, Byte), bytKub, lngTbl, lngRec) Then
                                        If S000B.S000Cls = True Then
                                            If S000B.S000Opn() Then
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' Without pending edits the adapters are still written, and only
                            ' M010DelDat with 20 runs.
                            Call TableAdapter_Update()
                            If M010B.M010DelDat(Me, CType(20, Byte), bytKub, lngTbl, lngRec) Then

                            End If
                        End If
                        ' The lock is released whatever the steps above returned, with the table
                        ' name built as t_ plus lngTbl padded to four digits: 2010 gives t_2010
                        ' and 7 gives t_0007.
                        With My.Settings
                            Master.UnLock(.ADODB_ConnectionClass, "t_" & VB6.Format(lngTbl, "0000"), bytKub, lngRec)
                        End With
                        ' Both flags return to 0, so a later switch to mode 0 skips all of the
                        ' steps above.
                        intChange = 0
                        intLoc = 0
                    End If

                    ' Locks every column of grid 0 and calls Spread_AutoSort with True; grids 1 to
                    ' 3 get the same treatment only when GridArray has entries for them.
                    _TDBGrid_0.Sheets(0).Columns(0, _TDBGrid_0.Sheets(0).Columns.Count - 1).Locked = True
                    Spread_AutoSort(_TDBGrid_0, True)
                    If GridArray_Count() - 1 >= 1 Then
                        _TDBGrid_1.Sheets(0).Columns(0, _TDBGrid_1.Sheets(0).Columns.Count - 1).Locked = True
                        Spread_AutoSort(_TDBGrid_1, True)
                    End If
                    If GridArray_Count() - 1 >= 2 Then
                        _TDBGrid_2.Sheets(0).Columns(0, _TDBGrid_2.Sheets(0).Columns.Count - 1).Locked = True
                        Spread_AutoSort(_TDBGrid_2, True)
                    End If
                    If GridArray_Count() - 1 >= 3 Then
                        _TDBGrid_3.Sheets(0).Columns(0, _TDBGrid_3.Sheets(0).Columns.Count - 1).Locked = True
                        Spread_AutoSort(_TDBGrid_3, True)
                    End If
                    ' In view mode the context menus are removed from all four grids.
                    _TDBGrid_0.ContextMenuStrip = Nothing
                    _TDBGrid_1.ContextMenuStrip = Nothing
                    _TDBGrid_2.ContextMenuStrip = Nothing
                    _TDBGrid_3.ContextMenuStrip = Nothing
                Case 1
                    With My.Settings
                        ' Edit mode starts only if Master.Lock succeeds. intLoc is set to -1
                        ' before the data calls, so the next switch to mode 0 releases the lock
                        ' even if those calls return False.
                        If Master.Lock(.ADODB_ConnectionClass, "t_" & VB6.Format(lngTbl, "0000"), bytKub, lngRec) Then
                            intLoc = -1
                            ' M010GetDat takes 0 and 20 in the reverse order of the M010PutDat
                            ' call used when leaving edit mode; each step runs only when the
                            ' previous one returned True.
                            If M010B.M010DelDat(Me, CType(20, Byte), bytKub, lngTbl, lngRec) Then
                                If M010B.M010GetDat(Me, CType(0, Byte), CType(20, Byte), bytKub, lngTbl, lngRec) Then
                                    If S000B.S000Cls = True Then
                                        If S000B.S000Opn() Then
                                        End If
                                    End If
                                End If
                            End If
                            ' Columns are unlocked, and Spread_AutoSort is called with False, for
                            ' grid 0 and for each further grid that GridArray covers.
                            _TDBGrid_0.Sheets(0).Columns(0, _TDBGrid_0.Sheets(0).Columns.Count - 1).Locked = False
                            Spread_AutoSort(_TDBGrid_0, False)
                            If GridArray_Count() - 1 >= 1 Then
                                _TDBGrid_1.Sheets(0).Columns(0, _TDBGrid_1.Sheets(0).Columns.Count - 1).Locked = False
                                Spread_AutoSort(_TDBGrid_1, False)
                            End If
                            If GridArray_Count() - 1 >= 2 Then
                                _TDBGrid_2.Sheets(0).Columns(0, _TDBGrid_2.Sheets(0).Columns.Count - 1).Locked = False
                                Spread_AutoSort(_TDBGrid_2, False)
                            End If
                            If GridArray_Count() - 1 >= 3 Then
                                _TDBGrid_3.Sheets(0).Columns(0, _TDBGrid_3.Sheets(0).Columns.Count - 1).Locked = False
                                Spread_AutoSort(_TDBGrid_3, False)
                            End If
                            ' In edit mode all four grids share N100F.p03 as their context menu;
                            ' TDBGrid_MouseDown records this form in N100F.actFrm on a right
                            ' click.
                            _TDBGrid_0.ContextMenuStrip = N100F.p03
                            _TDBGrid_1.ContextMenuStrip = N100F.p03
                            _TDBGrid_2.ContextMenuStrip = N100F.p03
                            _TDBGrid_3.ContextMenuStrip = N100F.p03
                        Else
                            ' When the lock is refused, checking the first button raises this
                            ' handler again with mode 0. Because intLoc is not -1 there, that
                            ' inner call only relocks the columns, removes the menus and
                            ' refreshes, after which this call also goes on to the refresh below.
                            Option_Renamed.Item(0).Checked = True
                        End If
                    End With
            End Select
            ' Once the form has been shown, every level is refreshed through M010Mei with offset
            ' bytL: level 0 with row 0, and levels 1 to 3 with the active row of the grid one
            ' level up.
            If blnShown Then
                If intLoc = -1 Then
                    bytL = 20
                Else
                    bytL = 0
                End If

                Call M010B.M010Mei(Me, 0, bytL, bytKub, lngTbl, lngRec, 0)

                Call M010B.M010Mei(Me, 1, bytL, bytKub, lngTbl, lngRec, _TDBGrid_0.Sheets(0).ActiveRowIndex)
                Call M010B.M010Mei(Me, 2, bytL, bytKub, lngTbl, lngRec, _TDBGrid_1.Sheets(0).ActiveRowIndex)
                Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, _TDBGrid_2.Sheets(0).ActiveRowIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click in column 0 switches that grid to ExtendedSelect, so several rows can be selected; a
    ''' click in any other column switches it back to Normal.
    ''' </summary>
    Private Sub TDBGrid_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles _TDBGrid_0.CellClick, _TDBGrid_1.CellClick, _TDBGrid_2.CellClick, _TDBGrid_3.CellClick
        If e.Column = 0 Then
            sender.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Else
            sender.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        End If
        
    End Sub
    ''' <summary>
    ''' A change in the last row whose row label is "*" is treated as a new row: its key columns are
    ''' filled, it is added to the data source, and the levels below are refreshed. A change in an
    ''' earlier row only marks that row in column 4 when its column 2 is below lngUser.
    ''' </summary>
    Private Sub TDBGrid_Change(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles _TDBGrid_0.Change, _TDBGrid_1.Change, _TDBGrid_2.Change, _TDBGrid_3.Change
        Dim bytL As Byte
        If e.Row = sender.ActiveSheet.RowCount - 1 Then
            If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                Dim intIdx As Integer
                ' Tag holds the grid's level (0 to 3) and indexes GridArray; GCP comes from the
                ' settings of the edited column e.Column.
                intIdx = sender.tag
                Dim GCP As New GridColumn_Parameter
                GridArray_Get(intIdx, e.Column, GCP)

                If intLoc = -1 Then
                    bytL = 20
                Else
                    bytL = 0
                End If
                ' Column 0 gets the column's bytKub plus the offset, e.g. 1 + 20 = 21 while the
                ' lock is held and 1 in view mode; column 1 gets the column's lngRec.
                sender.ActiveSheet.SetValue(e.Row, 0, GCP.bytKub + bytL)
                sender.ActiveSheet.SetValue(e.Row, 1, GCP.lngRec)

                ' Column 2 gets the next value of this grid's counter. Column 3 links the row to
                ' its parent: 0 for grid 0, otherwise the column 2 value of the active row in the
                ' grid one level up.
                Select Case intIdx
                    Case 0
                        t_2010_int001_Count += 1
                        ' If the first SetValue throws, the error is logged with a per-grid code
                        ' (1 to 4) and the same SetValue is tried once more; a second failure is
                        ' not caught here.
                        Try
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2010_int001_Count)
                        Catch ex As Exception
                            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2010_int001_Count)
                        End Try
                        sender.ActiveSheet.SetValue(e.Row, 3, 0)
                    Case 1
                        t_2011_int001_Count += 1
                        Try
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2011_int001_Count)
                        Catch ex As Exception
                            GlobB.Log(2, ex.Message, EventLogEntryType.Error)
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2011_int001_Count)
                        End Try
                        sender.ActiveSheet.SetValue(e.Row, 3, _TDBGrid_0.ActiveSheet.Cells(_TDBGrid_0.ActiveSheet.ActiveRowIndex, 2).Value)
                    Case 2
                        t_2012_int001_Count += 1
                        Try
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2012_int001_Count)
                        Catch ex As Exception
                            GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2012_int001_Count)
                        End Try
                        sender.ActiveSheet.SetValue(e.Row, 3, _TDBGrid_1.ActiveSheet.Cells(_TDBGrid_1.ActiveSheet.ActiveRowIndex, 2).Value)
                    Case 3
                        t_2013_int001_Count += 1
                        Try
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2013_int001_Count)
                        Catch ex As Exception
                            GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                            sender.ActiveSheet.SetValue(e.Row, 2, t_2013_int001_Count)
                        End Try
                        sender.ActiveSheet.SetValue(e.Row, 3, _TDBGrid_2.ActiveSheet.Cells(_TDBGrid_2.ActiveSheet.ActiveRowIndex, 2).Value)

                End Select

                ' Pushes the filled row into the bound data source, which is why the counter and
                ' key columns must be set before this call.
                sender.ActiveSheet.AddRowToDataSource(e.Row, True)

                ' After adding, the lower levels are refreshed: the new row becomes the parent row
                ' for the next level down, and deeper levels use the active row of their own
                ' parent grid. When the row was added to grid 0, level 0 is also refreshed with
                ' row 0.
                Select Case intIdx
                    Case 0
                        Call M010B.M010Mei(Me, 0, bytL, bytKub, lngTbl, lngRec, 0)
                        Call M010B.M010Mei(Me, 1, bytL, bytKub, lngTbl, lngRec, e.Row)
                        Call M010B.M010Mei(Me, 2, bytL, bytKub, lngTbl, lngRec, _TDBGrid_1.Sheets(0).ActiveRowIndex)
                        Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, _TDBGrid_2.Sheets(0).ActiveRowIndex)

                    Case 1
                        Call M010B.M010Mei(Me, 1, bytL, bytKub, lngTbl, lngRec, _TDBGrid_0.Sheets(0).ActiveRowIndex)
                        Call M010B.M010Mei(Me, 2, bytL, bytKub, lngTbl, lngRec, e.Row)
                        Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, _TDBGrid_2.Sheets(0).ActiveRowIndex)
                    Case 2
                        Call M010B.M010Mei(Me, 2, bytL, bytKub, lngTbl, lngRec, _TDBGrid_1.Sheets(0).ActiveRowIndex)
                        Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, e.Row)
                    ' Grid 3 has no level below it, so only its own level is refreshed, from grid
                    ' 2's active row.
                    Case 3
                        Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, _TDBGrid_2.Sheets(0).ActiveRowIndex)
                End Select
            End If
        ElseIf e.Row < sender.ActiveSheet.RowCount - 1 Then
            ' A column 2 value of 57 is below 100000000, so column 4 becomes 1; a value of
            ' 100000005 leaves the row unmarked. The comparison is late-bound on the cell value.
            If sender.ActiveSheet.GetValue(e.Row, 2) < lngUser Then
                sender.ActiveSheet.SetValue(e.Row, 4, 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any edit in any grid's editor flags pending changes, which the switch back to mode 0 reads
    ''' to decide whether to run the write-back steps.
    ''' </summary>
    Private Sub TDBGrid_EditChange(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles _TDBGrid_0.EditChange, _TDBGrid_1.EditChange, _TDBGrid_2.EditChange, _TDBGrid_3.EditChange
        intChange = -1
    End Sub

    ''' <summary>
    ''' Acts only in edit mode. When the edited column's strCon is imtext_command or
    ''' imtext_multi_command, the grid is kept in Spread and its editor is hooked to ec, so opening
    ''' its drop-down runs ec_DropDown; ole_command and all other types do nothing.
    ''' </summary>
    Private Sub TDBGrid_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.EditModeOn, _TDBGrid_1.EditModeOn, _TDBGrid_2.EditModeOn, _TDBGrid_3.EditModeOn
        Dim intIdx As Integer
        intIdx = sender.Tag
        Dim GCP As New GridColumn_Parameter

        Select Case Option_Value_Get(Option_Renamed)
            Case 1
                GridArray_Get(intIdx, sender.ActiveSheet.ActiveColumnIndex, GCP)
                Select Case GCP.strCon
                    Case "imtext_command", "imtext_multi_command"
                        Spread = sender
                        ' Assigning a WithEvents field detaches ec_DropDown from the previous
                        ' editor and attaches it to this one.
                        ec = sender.EditingControl
                    Case "ole_command"
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Always set together with Spread in TDBGrid_EditModeOn, so Spread is already set whenever
    ''' ec_DropDown fires.
    ''' </summary>
    Private WithEvents ec As FarPoint.Win.Spread.CellType.GeneralEditor
	
	''' <summary>
	''' For command-type columns, calls Master_Get with -1 for the active cell of the stored grid.
	''' On the first open M900F it then activates the first open M500F when radio button 1 is
	''' already checked, or otherwise checks that button, and it ends cell editing afterwards.
	''' </summary>
	Private Sub ec_DropDown(ByVal sender As Object, ByVal e As FarPoint.Win.DropDownEventArgs) Handles ec.DropDown
        Dim Form1 As Object
        Dim Form2 As Object

        Dim intIdx As Integer
        intIdx = Spread.Tag
        Dim GCP As New GridColumn_Parameter
        GridArray_Get(intIdx, Spread.ActiveSheet.ActiveColumnIndex, GCP)

        Select Case GCP.strCon
            Case "imtext_command", "imtext_multi_command"
                Call Master_Get(Me, -1, intIdx, Spread.ActiveSheet.ActiveColumnIndex)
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
                Next Form1
                Spread.EditMode = False
        End Select
    End Sub

    ''' <summary>
    ''' In view mode a double-click runs the command of whichever of M900F or E900F comes first
    ''' among the open forms (E900Cmd with 10); in edit mode nothing happens.
    ''' </summary>
    Private Sub TDBGrid_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles _TDBGrid_0.CellDoubleClick, _TDBGrid_1.CellDoubleClick, _TDBGrid_2.CellDoubleClick, _TDBGrid_3.CellDoubleClick
        Dim f As Object

        Select Case Option_Value_Get(Option_Renamed)
            Case 0
                For Each f In My.Application.OpenForms
                    Select Case f.Name
                        Case "M900F"
                            Call M900.M900Cmd(f)
                            Exit For
                        Case "E900F"
                            Call E900.E900Cmd(f, 10)
                            Exit For
                    End Select
                Next

        End Select

    End Sub

    ''' <summary>
    ''' After ModuB.Got_Focus handles the grid, SplitContainer1.Tag keeps the level (0 to 3) of the
    ''' grid that last had focus.
    ''' </summary>
    Private Sub TDBGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.GotFocus, _TDBGrid_1.GotFocus, _TDBGrid_2.GotFocus, _TDBGrid_3.GotFocus
        Call ModuB.Got_Focus(sender)
        SplitContainer1.Tag = sender.Tag
    End Sub

    Private Sub TDBGrid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.LostFocus, _TDBGrid_1.LostFocus, _TDBGrid_2.LostFocus, _TDBGrid_3.LostFocus
        Call ModuB.Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' In edit mode a right click records this form in N100F.actFrm; left clicks, and all clicks in
    ''' view mode, do nothing.
    ''' </summary>
    Private Sub TDBGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _TDBGrid_0.MouseDown, _TDBGrid_1.MouseDown, _TDBGrid_2.MouseDown, _TDBGrid_3.MouseDown
        Select Case Option_Value_Get(Option_Renamed)
            Case 1
                Select Case e.Button
                    Case Windows.Forms.MouseButtons.Left
                    Case Windows.Forms.MouseButtons.Right
                        N100F.actFrm = Me
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Only a move to another row matters: the next level is refreshed with the new row, and deeper
    ''' levels with their parents' active rows. Grid 3 has no level below it, and moves within the
    ''' same row refresh nothing.
    ''' </summary>
    Private Sub TDBGrid_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles _TDBGrid_0.LeaveCell, _TDBGrid_1.LeaveCell, _TDBGrid_2.LeaveCell, _TDBGrid_3.LeaveCell
        Dim bytL As Byte

        Dim intIdx As Integer
        intIdx = sender.tag

        If intLoc = -1 Then
            bytL = 20
        Else
            bytL = 0
        End If
        If e.NewRow <> e.Row Then
            Select Case intIdx
                Case 0
                    Call M010B.M010Mei(Me, 1, bytL, bytKub, lngTbl, lngRec, e.NewRow)
                    Call M010B.M010Mei(Me, 2, bytL, bytKub, lngTbl, lngRec, _TDBGrid_1.Sheets(0).ActiveRowIndex)
                    Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, _TDBGrid_2.Sheets(0).ActiveRowIndex)
                Case 1
                    Call M010B.M010Mei(Me, 2, bytL, bytKub, lngTbl, lngRec, e.NewRow)
                    Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, _TDBGrid_2.Sheets(0).ActiveRowIndex)
                Case 2
                    Call M010B.M010Mei(Me, 3, bytL, bytKub, lngTbl, lngRec, e.NewRow)
                Case 3
            End Select
        End If
    End Sub
	
    
    ''' <summary>
    ''' Marks the form as shown, which enables the M010Mei refresh at the end of the option handler.
    ''' </summary>
    Private Sub M010F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        blnShown = True
    End Sub

End Class
