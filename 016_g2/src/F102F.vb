' A dialog for editing a grid of task links (FpSpread4, with its data in SpreadDT4) for the task
' lngMID. The caller fills the public fields before showing the form and reads intCancel and
' intChange afterwards. Load restores the window placement and the column widths and order from
' XML user settings, and FormClosed writes them back. Editing the last row, labelled "*", turns it
' into a real data row with key values taken from the form fields. The OK button checks every
' int003 value with F100B.F100LinChk before closing, and FormClosing asks F102Fun whether the
' close may go ahead.
Option Strict Off
Option Explicit On
Imports System.Data
Imports FarPoint.Win.Spread

Friend Class F102F
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Load sets this to True, which Option Strict Off stores as -1. Only the OK path sets it to 0,
	''' after every row passes validation.
	''' </summary>
	Public intCancel As Short
	Public intChange As Short
    ''' <summary>
    ''' Passed to F100B.F100LinChk with lngMID when a predecessor value is checked.
    ''' </summary>
    Public frm As F100F 'MDI当事者参照

    ''' <summary>
    ''' Each new row takes intTool + 20 in its column 0; for example, intTool 3 gives 23.
    ''' </summary>
    Public intTool As Short
    Public intMode As Short 'モード　1.ガントチャートタスク新規
	'編集時　2.ガントチャートタスク変更
	Public lngUID As Integer
    ''' <summary>
    ''' Written to column 4 of each new row, and passed to F100LinChk as the task whose link is
    ''' being checked.
    ''' </summary>
    Public lngMID As Integer
    ''' <summary>
    ''' Written to column 2 of each new row. Its value 0, 1 or 2 also chooses which of lng1040,
    ''' lng1041 or lng1042 supplies the column 3 number.
    ''' </summary>
    Public bytKub As Byte
    Public intInd As Short
    ''' <summary>
    ''' Running counters, one per bytKub kind. Each new row increments its counter first and then
    ''' writes it, so a counter holding 5 gives the next row 6.
    ''' </summary>
    Public lng1040 As Integer
    Public lng1041 As Integer
    Public lng1042 As Integer
    Public dat010 As Date
    Public dat011 As Date
    ''' <summary>
    ''' Per-grid column settings, reached only through the GridArray_* helpers below.
    ''' </summary>
    Public GridArray() As Grid_Parameter
    Public SpreadDT4 As New DataTable  '先続き
    Public SpreadDS4 As New DataSet    '先続き

    ''' <summary>
    ''' Creates a fresh array with upper bound intInd, discarding any earlier entries. Only entry
    ''' intInd gets a Column array, sized to upper bound intColumn.
    ''' </summary>
    Public Sub GridArray_Dim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim GridArray(intInd)
        ReDim GridArray(intInd).Column(intColumn)
    End Sub
    ''' <summary>
    ''' Same sizing as GridArray_Dim, but Preserve keeps the existing entries and the existing
    ''' column parameters of entry intInd.
    ''' </summary>
    Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim Preserve GridArray(intInd)
        ReDim Preserve GridArray(intInd).Column(intColumn)
    End Sub
    ''' <summary>
    ''' Overwrites one column parameter; the indexes must already exist through Dim or ReDim.
    ''' </summary>
    Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GridArray(intInd).Column(intColumn) = GCP
    End Sub

    Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GCP = GridArray(intInd).Column(intColumn)
    End Sub
    ''' <summary>
    ''' Counts elements, which is one more than the upper bound passed to Dim or ReDim.
    ''' </summary>
    Public Function GridArray_Count() As Integer
        GridArray_Count = GridArray.Count
    End Function
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        GridArray_Column_Count = GridArray(intInd).Column.Count
    End Function
    ''' <summary>
    ''' Command_Renamed is a control array. Index 0 validates and closes, 1 closes without
    ''' validating, and 5 calls F102Del.
    ''' </summary>
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)

            Select Case Index

                Case 0

                    ' Becomes True at the first row that fails a check, and then blocks the close.
                    Dim intRetCode As Boolean

                    Dim DataColumn As DataColumn
                    ' Finds the int003 column by name, then checks each row's value in it, top to
                    ' bottom.
                    For i As Integer = 0 To SpreadDT4.Columns.Count - 1
                    DataColumn = SpreadDT4.Columns(i)
                    If DataColumn.ColumnName = "int003" Then
                        For j As Integer = 0 To SpreadDT4.Rows.Count - 1
                            ' An empty predecessor cell is rejected before F100LinChk is called,
                            ' so a DBNull never reaches the Integer conversion.
                            If IsDBNull(SpreadDT4.Rows(j).Item(i)) Then
                                Beep()
                                MessageBox.Show((j + 1).ToString & "行目、先行タスクを設定してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                intRetCode = True
                                ' Leaves only the row loop, so only the first failing row is
                                ' reported. Column names in a DataTable are unique, so no other
                                ' column matches int003 afterwards.
                                Exit For
                            Else
                                ' A False result from the link check rejects this row's
                                ' predecessor with the message below.
                                If F100B.F100LinChk(frm, lngMID, CType(SpreadDT4.Rows(j).Item(i), Integer)) = False Then
                                    Beep()

                                    MessageBox.Show((j + 1).ToString & "行目の作業は、先行作業が終了するより先に開始されいます。" & vbCr _
                                                  & "先行タスクの指定は出来ません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    intRetCode = True
                                    Exit For
                                End If
                            End If
                        Next j
                    End If
                    Next i

                    ' The close still passes through FormClosing, where F102Fun can cancel it even
                    ' after validation succeeds.
                    If intRetCode = False Then

                        intCancel = 0

                        Me.Close()
                    End If

            Case 1
                ' Leaves intCancel at the value Load gave it, so the caller sees a cancel.
                Me.Close()
            Case 5

            F102Del(Me)

        End Select
    End Sub

    Private Sub F102F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.F102F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
            ' A Point compared with Nothing is compared with its default (0,0), so a window saved
            ' exactly at the top-left corner is treated as having no saved position.
            If My.Settings.F102F_Location <> Nothing Then
                ' The saved size is applied only together with the saved location, and only when
                ' Screen_Check accepts the saved corner point.
                If ModuB.Screen_Check(My.Settings.F102F_Location.X, My.Settings.F102F_Location.Y) = True Then
                    Me.Location = My.Settings.F102F_Location
                    Me.Size = My.Settings.F102F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.F102F_WindowState

        Try
            Me.FpSpread4.AllowColumnMove = True
            ' The expected shape is F102F/Spread-102/Spread4 with WidthN and ViewN children, where
            ' N is the model column index, matching what FormClosed writes.
            Dim doc As Xml.XmlDocument = My.Settings.F102F_FpSpread_Columns
            If IsNothing(doc) = False Then
                For Each n1 As Xml.XmlNode In doc.ChildNodes
                    Select Case n1.Name
                        Case "F102F"
                            For Each n2 As Xml.XmlNode In n1.ChildNodes
                                Select Case n2.Name
                                    Case "Spread-102"
                                        For Each n3 As Xml.XmlNode In n2.ChildNodes
                                            Select Case n3.Name
                                                Case "Spread4"
                                                    Dim intI As Integer
                                                    For Each n4 As Xml.XmlNode In n3.ChildNodes
                                                        ' The first letter picks the kind of entry.
                                                        ' Substring(5) strips "Width" and Substring(4)
                                                        ' strips "View" to get the model index. For example,
                                                        ' <View3>1</View3> puts model column 3 at view
                                                        ' position 1.
                                                        Select Case n4.Name.Substring(0, 1)
                                                            Case "W"
                                                                intI = CType(n4.Name.Substring(5), Integer)
                                                                FpSpread4.Sheets(0).Columns(intI).Width = CType(n4.InnerText, Integer)
                                                            Case "V"
                                                                intI = CType(n4.Name.Substring(4), Integer)
                                                                FpSpread4.Sheets(0).SetModelColumnForViewColumn(CType(n4.InnerText, Integer), intI)
                                                        End Select
                                                    Next n4
                                            End Select
                                        Next n3
                                        Exit For
                                End Select
                            Next n2
                            Exit For
                    End Select
                Next n1
            End If
        Catch ex As Exception
            ' A bad entry, such as a non-numeric name or an index out of range, stops the layout
            ' restore. Any widths and orders already applied stay in place.
            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
        End Try


        ' Starts pessimistic, so a close by any route other than a successful OK reports a cancel.
        intCancel = True

        intChange = False
    End Sub

    Private Sub F102F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' The return value of F102Fun decides whether the form actually closes.
        Cancel = F102Fun(Me)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub F102F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Location and size are saved only in the Normal state, so the bounds of a maximized or
        ' minimized window do not overwrite the stored normal bounds.
        If Me.WindowState = FormWindowState.Normal Then
            'Location を My.Settings.F102F_Location に保存
            My.Settings.F102F_Location = Me.Location
            'Size を My.Settings.F102F_Size に保存
            My.Settings.F102F_Size = Me.Size
        End If
        'WindowState を My.Settings.F102F_WindowState に保存
        My.Settings.F102F_WindowState = Me.WindowState

        Dim bexist As Boolean
        Dim intI As Integer
        Dim doc As Xml.XmlDocument = My.Settings.F102F_FpSpread_Columns
        ' On the first run nothing is stored yet, so the whole document is built from the current
        ' columns.
        If IsNothing(doc) Then
            Dim doc2 As Xml.XmlDocument = New Xml.XmlDocument
            Dim xmldecl As Xml.XmlDeclaration
            xmldecl = doc2.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            doc2.AppendChild(xmldecl)

            Dim n1 As Xml.XmlNode = doc2.CreateElement("F102F")
            doc2.AppendChild(n1)
            Dim e1 As Xml.XmlElement = doc2.CreateElement("Spread-102")
            n1.AppendChild(e1)

            Dim e2 As Xml.XmlElement = doc2.CreateElement("Spread4")
            e1.AppendChild(e2)
            Dim e3 As Xml.XmlElement
            ' Writes one Width entry and one View entry for every model column of the sheet.
            For Each C As FarPoint.Win.Spread.Column In FpSpread4.Sheets(0).Columns
                e3 = doc2.CreateElement("Width" & C.Index)
                e2.AppendChild(e3)
                e3.InnerText = C.Width.ToString
                e3 = doc2.CreateElement("View" & C.Index)
                e2.AppendChild(e3)
                e3.InnerText = FpSpread4.Sheets(0).GetViewColumnFromModelColumn(C.Index).ToString
            Next C

            My.Settings.F102F_FpSpread_Columns = doc2
        Else

            ' With an existing document, matching entries are updated in place. Columns that have
            ' no stored entry get none added here.
            For Each n1 As Xml.XmlNode In doc.ChildNodes
                Select Case n1.Name
                    Case "F102F"
                        For Each n2 As Xml.XmlNode In n1.ChildNodes
                            Select Case n2.Name
                                Case "Spread-102"
                                    For Each n3 As Xml.XmlNode In n2.ChildNodes
                                        Select Case n3.Name
                                            Case "Spread4"
                                                For Each n4 As Xml.XmlNode In n3.ChildNodes
                                                    Select Case n4.Name.Substring(0, 1)
                                                        Case "W"
                                                            intI = CType(n4.Name.Substring(5), Integer)
                                                            n4.InnerText = FpSpread4.Sheets(0).Columns(intI).Width.ToString
                                                        Case "V"
                                                            intI = CType(n4.Name.Substring(4), Integer)
                                                            n4.InnerText = FpSpread4.Sheets(0).GetViewColumnFromModelColumn(intI).ToString
                                                    End Select
                                                Next n4
                                        End Select
                                    Next n3
                                    ' Marks that a Spread-102 element was found under an F102F
                                    ' root, so the section is not appended a second time below.
                                    bexist = True
                                    Exit For
                            End Select
                        Next n2
                        Exit For
                End Select
            Next n1
            If bexist = False Then
                ' The new section goes under whatever root element the stored document already
                ' has.
                Dim n1 As Xml.XmlNode = doc.DocumentElement
                Dim e1 As Xml.XmlElement = doc.CreateElement("Spread-102")
                n1.AppendChild(e1)
                Dim e2 As Xml.XmlElement = doc.CreateElement("Spread4")
                e1.AppendChild(e2)
                Dim e3 As Xml.XmlElement
                For Each C As FarPoint.Win.Spread.Column In FpSpread4.Sheets(0).Columns
                    e3 = doc.CreateElement("Width" & C.Index)
                    e2.AppendChild(e3)
                    e3.InnerText = C.Width.ToString
                    e3 = doc.CreateElement("View" & C.Index)
                    e2.AppendChild(e3)
                    e3.InnerText = FpSpread4.Sheets(0).GetViewColumnFromModelColumn(C.Index).ToString
                Next C
            End If

        End If
        ' Saves the window state and the column layout in one step.
        My.Settings.Save()
    End Sub
    Private Sub FpSpread4_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles FpSpread4.CellClick
        ' Clicking column 0 switches the sheet to extended selection so that rows can be selected;
        ' any other column restores normal cell editing.
        If e.Column = 0 Then
            sender.Sheets(0).OperationMode = OperationMode.ExtendedSelect
        Else
            sender.Sheets(0).OperationMode = OperationMode.Normal
        End If
    End Sub

    Private Sub FpSpread4_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles FpSpread4.Change
        Dim intI As Integer
        ' The column's DataField chooses which check to run. A failed check only shows a message;
        ' the entered value is not reverted.
        Select Case sender.ActiveSheet.Columns(e.Column).DataField
            Case "int003"
                If sender.ActiveSheet.Cells(e.Row, e.Column).Value = Nothing Then
                    Beep()
                    MessageBox.Show("先行タスクを設定してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    intI = sender.ActiveSheet.Cells(e.Row, e.Column).Value
                    If F100B.F100LinChk(frm, lngMID, intI) = False Then
                        Beep()
                        MessageBox.Show("この作業は、先行作業が終了するより先に開始されいます。" & vbCr _
                                      & "先行タスクの指定は出来ません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                End If

            Case "vch010"
                ' For vch010, the cell to its left, e.Column - 1, must already hold a predecessor
                ' value.
                If sender.ActiveSheet.Cells(e.Row, e.Column - 1).Value = Nothing Then
                    Beep()
                    MessageBox.Show("先行タスクを設定してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
        End Select


        ' The last row labelled "*" is the entry row. Once it is edited, its key columns 0 to 4
        ' are filled from the form fields, and it is then pushed into the data source.
        If e.Row = sender.ActiveSheet.RowCount - 1 Then
            If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                sender.ActiveSheet.SetValue(e.Row, 0, (intTool + 20))
                sender.ActiveSheet.SetValue(e.Row, 1, lngUID)
                sender.ActiveSheet.SetValue(e.Row, 2, bytKub)
                Select Case bytKub
                    Case 0
                    'タスク
                    lng1040 += 1
                    sender.ActiveSheet.SetValue(e.Row, 3, lng1040)
                    Case 1
                    'マイルストーン
                    lng1041 += 1
                    sender.ActiveSheet.SetValue(e.Row, 3, lng1041)
                    Case 2
                    lng1042 += 1
                    sender.ActiveSheet.SetValue(e.Row, 3, lng1042)
                End Select
                sender.ActiveSheet.SetValue(e.Row, 4, lngMID)
                ' The row is added to the data source only after columns 0 to 4 are set, so the
                ' new record carries its keys.
                sender.ActiveSheet.AddRowToDataSource(e.Row, True)

                ' Clears the "*" label from the committed row, then adds a fresh unbound row
                ' labelled "*" at the end to serve as the next entry row.
                sender.ActiveSheet.SetRowLabel(e.Row, 0, Nothing)
                sender.ActiveSheet.AddUnboundRows(sender.ActiveSheet.RowCount, 1)
                sender.ActiveSheet.SetRowLabel(sender.ActiveSheet.RowCount - 1, 0, "*")
            End If
        End If

        ' Any edit marks the form as changed, including edits that failed a check.
        intChange = True
    End Sub
    Private Sub FpSpread4_ComboCloseUp(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles FpSpread4.ComboCloseUp
        ' Ends editing as soon as a combo list closes, so the chosen item is applied without the
        ' user leaving the cell.
        FpSpread4.EditMode = False
    End Sub

    Private Sub FpSpread4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles FpSpread4.GotFocus
        ' Focus handling for the grid is left to the shared ModuB routines.
        ModuB.Got_Focus(sender)
    End Sub

    Private Sub FpSpread4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles FpSpread4.LostFocus
        ModuB.Lost_Focus(sender)
    End Sub
End Class
