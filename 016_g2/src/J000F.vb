' A Windows Forms window that keeps its layout in My.Settings. On Load it restores its bounds and
' window state, the two splitter distances, and the first list view's column widths and display
' order, reading XML documents that are keyed by intTool. On FormClosed it writes the same values
' back, adding any nodes that are missing, saves the settings, and releases three late-bound
' automation objects. Button clicks, list view edits and drags, and mouse events on labels and the
' sheet are forwarded to module routines, with Me as the first argument so those routines work on
' this form's public fields. Tab changes close the framer controls on the tab pages and then
' reload through J000Tmp or J000TmpCha.
Imports VB = Microsoft.VisualBasic
Friend Class J000F
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets this to -1. Only button 0 and Timer1_Tick set it to 0 before closing, so after the
    ''' form closes it tells those two paths apart from a close by button 1 or by the window frame.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Load resets this to 0, and the text and date handlers set it to -1 when the user changes a
    ''' value while this form is active. This class only writes it.
    ''' </summary>
    Public intChange As Short
    Public frm
    ''' <summary>
    ''' Picks which child node the saved settings use, because its text is appended to
    ''' "SplitContainer-" and "ListView-". Each value therefore keeps its own splitter distances and
    ''' column layout inside the shared settings documents. It must be set before Load runs, or the
    ''' wrong node is read.
    ''' </summary>
    Public intTool As Short
    Public intMode As Short
    Public lngUID As Integer
    Public lngMID As Integer
    Public intDsp As Short
    Public bytFromID As Byte
    Public strFile As String
    ''' <summary>
    ''' Both arrays start as Nothing, so the matching _ReDim must be called before _Get, _Set or
    ''' _Count.
    ''' </summary>
    Public TmpItemArray() As ModuB.TmpItem_Parameter
    Public TabPageArray() As ModuB.TabPage_Parameter

    ''' <summary>
    ''' Client coordinates of the last mouse-down on a list view. DoubleClick uses them to find the
    ''' item that was hit, and a right-button release resets them to 0,0.
    ''' </summary>
    Private sngListViewX, sngListViewY As Single

    Public intCrsl As Short
    Public intMove As Short
    Public selectItem As New System.Collections.ArrayList


#Region "TmpItemArray"
    ''' <summary>
    ''' intInd is the new upper bound, not the length, so TmpItemArray_ReDim(3) gives four slots (0
    ''' to 3). Preserve keeps the existing elements.
    ''' </summary>
    Public Sub TmpItemArray_ReDim(ByVal intInd As Short)
        ReDim Preserve TmpItemArray(intInd)
    End Sub

    Public Sub TmpItemArray_Set(ByVal intInd As Short, ByRef IP As ModuB.TmpItem_Parameter)
        TmpItemArray(intInd) = IP
    End Sub

    Public Sub TmpItemArray_Get(ByVal intInd As Short, ByRef IP As ModuB.TmpItem_Parameter)
        IP = TmpItemArray(intInd)
    End Sub

    ''' <summary>
    ''' Returns the length, which is one more than the last upper bound passed to
    ''' TmpItemArray_ReDim; after TmpItemArray_ReDim(3) it returns 4.
    ''' </summary>
    Public Function TmpItemArray_Count() As Integer
        Return TmpItemArray.Count
    End Function

#End Region

#Region "TabPageArray"
    ''' <summary>
    ''' Same upper-bound rule as TmpItemArray_ReDim. The closing and tab handlers loop from 0 to
    ''' TabPageArray_Count() - 2, so with four slots only panels 0 to 2 have their framers closed.
    ''' </summary>
    Public Sub TabPageArray_ReDim(ByVal intInd As Short)
        ReDim Preserve TabPageArray(intInd)
    End Sub

    Public Sub TabPageArray_Set(ByVal intInd As Short, ByRef TP As ModuB.TabPage_Parameter)
        TabPageArray(intInd) = TP
    End Sub

    Public Sub TabPageArray_Get(ByVal intInd As Short, ByRef TP As ModuB.TabPage_Parameter)
        TP = TabPageArray(intInd)
    End Sub

    Public Function TabPageArray_Count() As Integer
        Return TabPageArray.Count
    End Function
#End Region

#Region "Fmnu"
    ''' <summary>
    ''' Omitted levels default to Nothing, which for Short is 0, so J000Mnu receives 0 for every
    ''' level the caller leaves out.
    ''' </summary>
    Public Sub Fmnu(ByRef mn0 As Short, Optional ByRef mn1 As Short = Nothing, Optional ByRef mn2 As Short = Nothing, Optional ByRef mn3 As Short = Nothing, Optional ByRef mn4 As Short = Nothing)
        J000Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub
#End Region


#Region "ｲﾍﾞﾝﾄ"
    ''' <summary>
    ''' Command_Renamed is a control array, and GetIndex maps the sender back to its index. Index 0
    ''' clears intCancel before closing, while index 1 closes and leaves the -1 set on Load. Indexes
    ''' 2 to 6 pass fixed code pairs to J000Mnu or O000Mnu; index 6 sends the same pair (7, 6) as
    ''' Timer1_Tick.
    ''' </summary>
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Select Case Index
            Case 0

                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
            Case 2
                O000Mnu(Me, 1, 12)
            Case 3
                J000Mnu(Me, 1, 11)
            Case 4
                J000Mnu(Me, 2, 3)
            Case 5
                J000Mnu(Me, 2, 40)
            Case 6
                O000Mnu(Me, 7, 6)
        End Select

    End Sub

	''' <summary>
	''' The saved bounds are applied only when three things hold: the saved state was Normal, a
	''' location has been saved before (it is not Point.Empty), and ModuB.Screen_Check accepts that
	''' point. Size is restored only together with location. WindowState is then applied in every
	''' case, so a window saved as maximized opens maximized at its designer bounds.
	''' </summary>
	Private Sub J000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        If My.Settings.J000F_WindowState = Windows.Forms.FormWindowState.Normal Then
            If My.Settings.J000F_Location <> Drawing.Point.Empty Then
                Dim blnWorkingArea As Boolean
                blnWorkingArea = ModuB.Screen_Check(My.Settings.J000F_Location.X, My.Settings.J000F_Location.Y)
                If blnWorkingArea Then
                    Me.Location = My.Settings.J000F_Location
                    Me.Size = My.Settings.J000F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.J000F_WindowState
        Dim xmlDoc As System.Xml.XmlDocument
        ' Any exception while reading or applying the splitter values is logged with code 1, and
        ' the rest of Load continues. A non-numeric InnerText is one such case, because the CType
        ' conversion fails.
        Try

            '分割位置を復元します。
            xmlDoc = My.Settings.J000F_SplitContainer_SplitterDistance
            If Not IsNothing(xmlDoc) Then
                ' The expected path is J000F, then SplitContainer-<intTool>, then SplitContainer,
                ' then SplitContainer1 or SplitContainer2, the same shape FormClosed writes. Each
                ' Exit For stops at the first matching node at that level.
                For Each xn1 As System.Xml.XmlNode In xmlDoc.ChildNodes
                    If xn1.Name = "J000F" Then
                        For Each xn2 As System.Xml.XmlNode In xn1.ChildNodes
                            If xn2.Name = "SplitContainer-" & intTool.ToString Then
                                For Each xn3 As System.Xml.XmlNode In xn2.ChildNodes
                                    If xn3.Name = "SplitContainer" Then
                                        For Each xn4 As System.Xml.XmlNode In xn3.ChildNodes
                                            Select Case xn4.Name
                                                Case "SplitContainer1"
                                                    SplitContainer1.SplitterDistance = CType(xn4.InnerText, Integer)
                                                Case "SplitContainer2"
                                                    SplitContainer2.SplitterDistance = CType(xn4.InnerText, Integer)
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
            Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
        End Try

        'ListViewの列幅を復元します。
        xmlDoc = My.Settings.O000F_ListView_Columns
        If Not IsNothing(xmlDoc) Then
            Dim intIdx As Integer
            For Each xn1 As System.Xml.XmlNode In xmlDoc.ChildNodes
                If xn1.Name = "O000F" Then
                    For Each xn2 As System.Xml.XmlNode In xn1.ChildNodes
                        If xn2.Name = "ListView-" & intTool.ToString Then
                            For Each xn3 As System.Xml.XmlNode In xn2.ChildNodes
                                If xn3.Name = "ListView" Then
                                    For Each xn4 As System.Xml.XmlNode In xn3.ChildNodes
                                        ' The column index is the text after a fixed prefix:
                                        ' "Width" is 5 characters and "DisplayIndex" is 12. So
                                        ' "Width3" and "DisplayIndex3" both give index 3. Only the
                                        ' first letter chooses the branch, and both the index and
                                        ' the value rely on implicit string-to-number conversion.
                                        Select Case xn4.Name.Substring(0, 1)
                                            Case "W"
                                                intIdx = xn4.Name.Substring(5)
                                                ' An index at or beyond the list view's current
                                                ' column count raises an exception here.
                                                Me.ListView(0).Columns(intIdx).Width = xn4.InnerText
                                            Case "D"
                                                intIdx = xn4.Name.Substring(12)
                                                Me.ListView(0).Columns(intIdx).DisplayIndex = xn4.InnerText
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


		' This is the default result: every close except button 0 or the timer leaves it at -1.
		intCancel = - 1
        intChange = 0
        ' The list view uses the p04 strip held by N100F. The right-button handlers set
        ' N100F.actFrm to Me so that this shared menu can act on this form.
        Me.ListView(0).ContextMenuStrip = N100F.p04


    End Sub

	''' <summary>
	''' J000Fun(Me) decides whether to close, and True keeps the form open. Only when the close goes
	''' ahead are the framers shut. Page i is expected to hold a control named "Panel" &amp; i,
	''' which holds "AxFramer" &amp; i. Each framer close has its own Try, so one failure is logged
	''' and the loop moves on to the next page.
	''' </summary>
	Private Sub J000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim CloseReason As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Cancel = J000Fun(Me)
        eventArgs.Cancel = Cancel
        If Cancel = False Then
            For i As Integer = 0 To TabPageArray_Count() - 2
                Dim pn As Panel = CType(TabControl2.TabPages(i).Controls("Panel" & i), Panel)
                Try
                    Dim fr As AxDSOFramer.AxFramerControl = CType(pn.Controls("AxFramer" & i), AxDSOFramer.AxFramerControl)
                    fr.Close()
                    fr = Nothing
                Catch ex As Exception
                    Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                Finally

                End Try
                pn = Nothing
            Next
        End If
    End Sub

    ''' <summary>
    ''' Location and size are saved only in the Normal state, so closing while maximized keeps the
    ''' last normal bounds from an earlier session. The window state is always saved.
    ''' </summary>
    Private Sub J000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.WindowState = Windows.Forms.FormWindowState.Normal Then
            My.Settings.J000F_Location = Me.Location
            My.Settings.J000F_Size = Me.Size
        End If
        My.Settings.J000F_WindowState = Me.WindowState
        Dim xmlDoc As System.Xml.XmlDocument
        Dim bln As Boolean
        Dim intIdx As Integer

        'ListViewの列幅と表示順序を保存します。
        xmlDoc = My.Settings.O000F_ListView_Columns
        ' When no document exists yet, a new one is built with an XML declaration, an O000F root,
        ' and ListView-<intTool> holding ListView. For each column it adds WidthN and
        ' DisplayIndexN, where N is ch.Index; two columns give Width0, DisplayIndex0, Width1 and
        ' DisplayIndex1.
        If IsNothing(xmlDoc) Then
            Dim xmlNew As New System.Xml.XmlDocument
            Dim xmlDec As System.Xml.XmlDeclaration
            Dim xe1, xe2 As System.Xml.XmlElement
            xmlDec = xmlNew.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlNew.AppendChild(xmlDec)
            Dim xmlDocElement As System.Xml.XmlElement = xmlNew.CreateElement("O000F")
            xmlNew.AppendChild(xmlDocElement)
            Dim xn1 As System.Xml.XmlElement = xmlNew.CreateElement("ListView-" & intTool.ToString)
            xmlDocElement.AppendChild(xn1)
            xe2 = xmlNew.CreateElement("ListView")
            xn1.AppendChild(xe2)
            For Each ch As System.Windows.Forms.ColumnHeader In Me.ListView(0).Columns
                xe1 = xmlNew.CreateElement("Width" & ch.Index)
                xe2.AppendChild(xe1)
                xe1.InnerText = ch.Width.ToString

                xe1 = xmlNew.CreateElement("DisplayIndex" & ch.Index)
                xe2.AppendChild(xe1)
                xe1.InnerText = ch.DisplayIndex.ToString

            Next
            My.Settings.O000F_ListView_Columns = xmlNew
        Else

            ' When a document exists, only the entries already under this intTool node are
            ' overwritten; no entry is added for a column that lacks one. bln records whether the
            ' node was found.
            For Each xn1 As System.Xml.XmlNode In xmlDoc.ChildNodes
                If xn1.Name = "O000F" Then
                    For Each xn2 As System.Xml.XmlNode In xn1.ChildNodes
                        If xn2.Name = "ListView-" & intTool.ToString Then
                            For Each xn3 As System.Xml.XmlNode In xn2.ChildNodes
                                If xn3.Name = "ListView" Then
                                    For Each xn4 As System.Xml.XmlNode In xn3.ChildNodes
                                        Select Case xn4.Name.Substring(0, 1)
                                            Case "W"
                                                intIdx = xn4.Name.Substring(5)
                                                xn4.InnerText = Me.ListView(0).Columns(intIdx).Width.ToString
                                            Case "D"
                                                intIdx = xn4.Name.Substring(12)
                                                xn4.InnerText = Me.ListView(0).Columns(intIdx).DisplayIndex.ToString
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
            ' If no node exists for this intTool, a full node is appended under the existing root,
            ' so a single document holds one node for each intTool value.
            If bln = False Then
                'ルートノードを選択します。
                Dim oRoot As System.Xml.XmlNode = xmlDoc.DocumentElement

                Dim xe1 As System.Xml.XmlElement = xmlDoc.CreateElement("ListView-" & intTool.ToString)
                oRoot.AppendChild(xe1)

                Dim xe2 As System.Xml.XmlElement = xmlDoc.CreateElement("ListView")
                xe1.AppendChild(xe2)
                For Each ch As System.Windows.Forms.ColumnHeader In Me.ListView(0).Columns
                    Dim xe3 As System.Xml.XmlElement = xmlDoc.CreateElement("Width" & ch.Index)
                    xe2.AppendChild(xe3)
                    xe3.InnerText = ch.Width.ToString

                    xe3 = xmlDoc.CreateElement("DisplayIndex" & ch.Index)
                    xe2.AppendChild(xe3)
                    xe3.InnerText = ch.DisplayIndex.ToString
                Next
            End If
        End If
        ' bln is reset so that the splitter pass records only whether its own node was found.
        bln = False
        '分割位置を保存します。
        xmlDoc = My.Settings.J000F_SplitContainer_SplitterDistance
        ' Same shape as Load reads: a J000F root, then SplitContainer-<intTool>, then
        ' SplitContainer, holding SplitContainer1 and SplitContainer2 with the current distances.
        If IsNothing(xmlDoc) Then
            Dim xmlNew As New System.Xml.XmlDocument
            Dim xmlDec As System.Xml.XmlDeclaration
            Dim xe1, xe2, xe3 As System.Xml.XmlElement
            xmlDec = xmlNew.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlNew.AppendChild(xmlDec)
            Dim xmlDocElement As System.Xml.XmlElement = xmlNew.CreateElement("J000F")
            xmlNew.AppendChild(xmlDocElement)
            xe2 = xmlNew.CreateElement("SplitContainer-" & intTool.ToString)
            xmlDocElement.AppendChild(xe2)
            xe3 = xmlNew.CreateElement("SplitContainer")
            xe2.AppendChild(xe3)

            xe1 = xmlNew.CreateElement("SplitContainer1")
            xe3.AppendChild(xe1)
            xe1.InnerText = SplitContainer1.SplitterDistance.ToString

            xe1 = xmlNew.CreateElement("SplitContainer2")
            xe3.AppendChild(xe1)
            xe1.InnerText = SplitContainer2.SplitterDistance.ToString
            My.Settings.J000F_SplitContainer_SplitterDistance = xmlNew
        Else

            ' Overwrites the two distances in place under the node for this intTool. If that node
            ' is not found, the block below appends it.
            For Each xn1 As System.Xml.XmlNode In xmlDoc.ChildNodes
                If xn1.Name = "J000F" Then
                    For Each xn2 As System.Xml.XmlNode In xn1.ChildNodes
                        If xn2.Name = "SplitContainer-" & intTool.ToString Then
                            For Each xn3 As System.Xml.XmlNode In xn2.ChildNodes
                                If xn3.Name = "SplitContainer" Then
                                    For Each xn4 As System.Xml.XmlNode In xn3.ChildNodes
                                        Select Case xn4.Name
                                            Case "SplitContainer1"
                                                xn4.InnerText = SplitContainer1.SplitterDistance.ToString
                                            Case "SplitContainer2"
                                                xn4.InnerText = SplitContainer2.SplitterDistance.ToString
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
                'ルートノードを選択します。
                Dim oRoot As System.Xml.XmlNode = xmlDoc.DocumentElement

                Dim xek As System.Xml.XmlElement = xmlDoc.CreateElement("SplitContainer-" & intTool.ToString)
                oRoot.AppendChild(xek)
                Dim xej As System.Xml.XmlElement = xmlDoc.CreateElement("SplitContainer")
                xek.AppendChild(xej)

                Dim xci As System.Xml.XmlElement = xmlDoc.CreateElement("SplitContainer1")
                xej.AppendChild(xci)
                xci.InnerText = SplitContainer1.SplitterDistance.ToString

                xci = xmlDoc.CreateElement("SplitContainer2")
                xej.AppendChild(xci)
                xci.InnerText = SplitContainer2.SplitterDistance.ToString
            End If
        End If
        ' A single Save persists every settings change above, including the bounds and window
        ' state.
        My.Settings.Save()

        ' Release runs innermost first: the book is closed with False, then the books object is
        ' closed, then the application is told to Quit. Each step has its own Try, with log codes
        ' 1, 2 and 3. MRComObject runs in Finally, so it is called even when the close or quit
        ' fails.
        If Not tBookExcel Is Nothing Then
            Try
                tBookExcel.Close(False)
            Catch ex As System.Exception

                Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
            Finally
                'UPGRADE_NOTE: オブジェクト tBookExcel をクリーンアップ解除します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'をクリックしてください。
                MRComObject(tBookExcel)
            End Try
        End If
        If Not tBooksExcel Is Nothing Then
            Try
                tBooksExcel.Close()
            Catch ex As System.Exception
                Log(2, ex.Message, System.Diagnostics.EventLogEntryType.Error)
            Finally
                'UPGRADE_NOTE: オブジェクト tBooksExcel をクリーンアップ解除します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'をクリックしてください。
                MRComObject(tBooksExcel)
            End Try
        End If
        If Not tAppExcel Is Nothing Then
            Try
                tAppExcel.Quit()
            Catch ex As System.Exception
                Log(3, ex.Message, System.Diagnostics.EventLogEntryType.Error)
            Finally
                'UPGRADE_NOTE: オブジェクト tAppExcel をクリーンアップ解除します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'をクリックしてください。
                MRComObject(tAppExcel)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Only reacts while this form is the active form, so a change made while another form is
    ''' active does not set intChange.
    ''' </summary>
    Private Sub _ImDate_0_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImDate_0.ValueChanged
        If System.Windows.Forms.Form.ActiveForm Is Me Then
            Dim jpCalendar As System.Globalization.JapaneseCalendar
            Dim jpDateTime As System.Globalization.CultureInfo
            Dim dtmOld As Date
            jpCalendar = New System.Globalization.JapaneseCalendar()
            jpDateTime = New System.Globalization.CultureInfo("ja-JP")
            ' Runs only when the date format setting contains "gg". The era and two-digit year of
            ' the current value are rendered in ja-JP with JapaneseCalendar, then joined to the
            ' setting from character 5 onward. With the setting "gg yy/MM/dd", Substring(5) is
            ' "/MM/dd", so that suffix follows the rendered era and year. The setting must be at
            ' least 5 characters long.
            If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                jpDateTime.DateTimeFormat.Calendar = jpCalendar
                jpDateTime.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"  '  年月日表示
                dtmOld = sender.Value
                sender.CustomFormat = dtmOld.ToString("gg yy", jpDateTime) & My.Settings.S100F_date_format.Substring(5)
            End If
            intChange = -1
        End If
    End Sub


    ''' <summary>
    ''' Focus handling is shared with the ImText boxes through Got_Focus and Lost_Focus.
    ''' </summary>
    Private Sub _ImDate_0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImDate_0.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub _ImDate_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImDate_0.LostFocus
        Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' ImText is a control array. Index 0 also copies its text into the window caption.
    ''' </summary>
    Private Sub ImText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImText.TextChanged
        Dim Index As Short = ImText.GetIndex(sender)
        If System.Windows.Forms.Form.ActiveForm Is Me Then
            If Index = 0 Then
                Me.Text = sender.Text
            End If
            intChange = -1
        End If
    End Sub

    Private Sub ImText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImText_1.GotFocus, _ImText_0.GotFocus, _ImText_2.GotFocus, _ImText_3.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub ImText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImText_1.LostFocus, _ImText_0.LostFocus, _ImText_2.LostFocus, _ImText_3.LostFocus
        Lost_Focus(sender)
    End Sub
    ''' <summary>
    ''' intKey is a bit mask: Shift is 1, Control is 2 and Alt is 4, so Ctrl+Shift gives 3. The
    ''' label's Tag, converted to Short, tells O000MouseDown which label was pressed. A right press
    ''' only records this form as N100F.actFrm.
    ''' </summary>
    Public Sub newLabel_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label.MouseDown
        Dim intKey As Short
        Dim newItem As System.Windows.Forms.ToolStripItem
        Select Case eventArgs.Button
            Case Windows.Forms.MouseButtons.Left
                If (eventSender.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then intKey = intKey Or 1
                If (eventSender.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then intKey = intKey Or 2
                If (eventSender.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then intKey = intKey Or 4
                O000MouseDown(Me, CType(eventSender.tag, Short), eventArgs.X, eventArgs.Y, intKey)
            Case Windows.Forms.MouseButtons.Right
                N100F.actFrm = Me
            Case Windows.Forms.MouseButtons.Middle

        End Select

    End Sub

    ''' <summary>
    ''' Builds the same Shift 1, Control 2, Alt 4 mask on every move, whether or not a button is
    ''' down. The pressed button is passed along too, so O000MouseMove can tell a drag from a plain
    ''' hover.
    ''' </summary>
    Public Sub newLabel_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label.MouseMove
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        Dim intKey As Short

        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then intKey = 1
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then intKey = intKey Or 2
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then intKey = intKey Or 4
        O000MouseMove(Me, CType(eventSender.tag, Short), eventArgs.X, eventArgs.Y, intKey, Button)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. Its body is the same as
    ''' Label_MouseUp.
    ''' </summary>
    Public Sub newLabel_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        Select Case Button
            Case Windows.Forms.MouseButtons.Left
                O000MouseUp(Me, eventArgs.X, eventArgs.Y)
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.Middle

        End Select
    End Sub

    ''' <summary>
    ''' Only a left release is forwarded, and it passes the position only, with no modifier mask and
    ''' no label tag.
    ''' </summary>
    Public Sub Label_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label.MouseUp
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        Select Case Button
            Case Windows.Forms.MouseButtons.Left
                O000MouseUp(Me, eventArgs.X, eventArgs.Y)
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.Middle

        End Select
    End Sub

    ''' <summary>
    ''' SubItem 10 of the focused item is the key passed to O000MeiNamCha along with the new text.
    ''' Its return value becomes CancelEdit, so True rejects the rename. The label is Nothing when
    ''' the user ends editing without a change.
    ''' </summary>
    Private Sub ListView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles ListView.AfterLabelEdit
        Dim NewString As String = eventArgs.Label
        Dim Index As Short = ListView.GetIndex(eventSender)
        eventArgs.CancelEdit = O000MeiNamCha(Me, ListView(Index).FocusedItem.SubItems.Item(10).Text, NewString)

    End Sub

    ''' <summary>
    ''' Passes the clicked column's index to ListView_Column_Click.
    ''' </summary>
    Private Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListView.ColumnClick
        Call ListView_Column_Click(eventSender, eventSender.Columns(eventArgs.Column).Index)
    End Sub

    ''' <summary>
    ''' Uses the coordinates saved at mouse-down rather than the current cursor position. A
    ''' double-click on empty space finds no item and does nothing.
    ''' </summary>
    Private Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListView.DoubleClick
        Dim Index As Short = ListView.GetIndex(eventSender)
        Dim objIte As System.Windows.Forms.ListViewItem
        objIte = ListView(Index).GetItemAt(sngListViewX, sngListViewY)
        If IsNothing(objIte) = False Then
            O000Mnu(Me, 2, 3)
        End If
    End Sub

    ''' <summary>
    ''' The target item is found by converting the screen drop point to client coordinates, and a
    ''' drop on empty space is ignored. The two payload types match what ListView_ItemDrag sends.
    ''' O000Cha is called once for each dragged item, using the column-10 keys of the dragged item
    ''' and the target. O000Set then runs a single time after all of them.
    ''' </summary>
    Private Sub ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragDrop
        Dim pt As Point = sender.PointToClient(New Point(e.X, e.Y))
        Dim item As ListViewItem = sender.GetItemAt(pt.X, pt.Y)
        Dim moveItemCollection As ListView.SelectedListViewItemCollection
        Dim moveItem As ListViewItem
        If (item IsNot Nothing) Then
            If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
                'ドラッグされたデータ形式を調べ、ListViewItemならば
                'ドラッグされたデータ (ListViewItem) を取得
                moveItem = CType(e.Data.GetData(GetType(System.Windows.Forms.ListViewItem)), System.Windows.Forms.ListViewItem)
                O000Cha(Me, moveItem.SubItems.Item(10).Text, item.SubItems.Item(10).Text)
                O000Set(Me)
            ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then
                moveItemCollection = CType(e.Data.GetData(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)), System.Windows.Forms.ListView.SelectedListViewItemCollection)
                For cnt As Integer = 0 To moveItemCollection.Count - 1
                    moveItem = moveItemCollection.Item(cnt)

                    O000Cha(Me, moveItem.SubItems.Item(10).Text, item.SubItems.Item(10).Text)
                Next
                O000Set(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index -1 hides the insertion mark when the drag leaves the list.
    ''' </summary>
    Private Sub ListView_DragLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ListView.DragLeave
        sender.InsertionMark.Index = -1
    End Sub

    ''' <summary>
    ''' Move is allowed only for the two payload types that ListView_ItemDrag produces. The
    ''' insertion mark is still updated when the effect is None.
    ''' </summary>
    Private Sub ListView_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListView.DragOver
        Dim mp As Point
        Dim ii As Integer
        'ドラッグされたデータ形式を調べ、ListViewItemならば移動とする
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
            e.Effect = DragDropEffects.Move
        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

        ' カーソルのスクリーン座標をクライアント座標に変換
        mp = sender.PointToClient(New Point(e.X, e.Y))
        'マウスがドラッグしている位置にもっとも近い項目のインデックスを取得
        ii = sender.InsertionMark.NearestIndex(mp)
        'InsertionMarkの位置を設定
        sender.InsertionMark.Index = ii
    End Sub

    ''' <summary>
    ''' A drag starts only with the left button and only while column 4's ImageKey is "l1". With
    ''' more than one item selected, the whole SelectedItems collection is sent; otherwise only the
    ''' dragged item is.
    ''' </summary>
    Private Sub ListView_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView.ItemDrag
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim lvw As ListView
            If sender.Columns(4).ImageKey = "l1" Then
                lvw = CType(sender, ListView)
                If lvw.SelectedItems.Count > 1 Then
                    'ListViewItemのドラッグを開始する
                    DoDragDrop(lvw.SelectedItems, DragDropEffects.Move)
                Else
                    'ListViewItemのドラッグを開始する
                    DoDragDrop(e.Item, DragDropEffects.Move)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Coordinates are stored for every button so DoubleClick can hit-test them. A right press also
    ''' records this form as N100F.actFrm for the shared context menu.
    ''' </summary>
    Private Sub ListView_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseDown
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        sngListViewX = eventArgs.X
        sngListViewY = eventArgs.Y
        Select Case Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                N100F.actFrm = Me
            Case Windows.Forms.MouseButtons.Middle

        End Select
    End Sub

    ''' <summary>
    ''' A right release clears the stored point, so a later double-click tests the point 0,0.
    ''' </summary>
    Private Sub ListView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseUp
        Dim Button As System.Windows.Forms.MouseButtons = eventArgs.Button
        Select Case Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                sngListViewX = 0
                sngListViewY = 0
            Case Windows.Forms.MouseButtons.Middle

        End Select
    End Sub

    ''' <summary>
    ''' Passes -1 where the label handlers pass a tag, so O000MouseDown can tell a press on the
    ''' sheet from one on a label. It uses the same modifier mask as the label handlers.
    ''' </summary>
    Public Sub Sheet_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseDown
        Dim intKey As Short
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then intKey = 1
                If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then intKey = intKey Or 2
                If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then intKey = intKey Or 4
                O000MouseDown(Me, -1, e.X, e.Y, intKey)
            Case Windows.Forms.MouseButtons.Right
                N100F.actFrm = Me
            Case Windows.Forms.MouseButtons.Middle

        End Select
    End Sub

    Public Sub Sheet_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseMove
        Dim intKey As Short
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then intKey = 1
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then intKey = intKey Or 2
        If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then intKey = intKey Or 4
        O000MouseMove(Me, -1, e.X, e.Y, intKey, e.Button)
    End Sub

    Public Sub Sheet_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sheet0.MouseUp


    End Sub

    ''' <summary>
    ''' Acts only when TabControl1 moves to its first page. It closes the framers on pages 0 to
    ''' TabPageArray_Count() - 2 of TabControl2, then reloads the selected TabControl2 page: pages
    ''' with AutoScroll on go through J000TmpCha(Me, False), and the others go through J000Tmp(Me).
    ''' Unlike FormClosing, these closes are not wrapped in Try.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If sender.SelectedIndex = 0 Then
            For i As Integer = 0 To TabPageArray_Count() - 2
                Dim pn As Panel = CType(TabControl2.TabPages(i).Controls("Panel" & i), Panel)
                Dim fr As AxDSOFramer.AxFramerControl = CType(pn.Controls("AxFramer" & i), AxDSOFramer.AxFramerControl)
                fr.Close()
                fr = Nothing
                pn = Nothing
            Next
            Dim objTab As TabPage
            objTab = TabControl2.TabPages(TabControl2.SelectedIndex)
            If objTab.AutoScroll = True Then
                J000TmpCha(Me, False)
            Else
                J000Tmp(Me)
            End If
            objTab = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The blnShown check ignores selection changes that fire before the form is first shown. After
    ''' that, it runs the same close-and-reload sequence as TabControl1_SelectedIndexChanged on the
    ''' sender's pages.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        If blnShown Then
            For i As Integer = 0 To TabPageArray_Count() - 2
                Dim pn As Panel = CType(sender.TabPages(i).Controls("Panel" & i), Panel)
                Dim fr As AxDSOFramer.AxFramerControl = CType(pn.Controls("AxFramer" & i), AxDSOFramer.AxFramerControl)
                fr.Close()
                fr = Nothing
                pn = Nothing
            Next
            '初期サイズに戻します。
            Dim objTab As Object
            objTab = sender.TabPages(sender.SelectedIndex)
            If objTab.AutoScroll = True Then
                J000TmpCha(Me, False)
            Else
                J000Tmp(Me)
            End If
            objTab = Nothing
        End If
    End Sub

    Public blnActive As Boolean
#End Region

#Region "変数宣言"
    Public SheetColumnArray() As ModuB.SheetColumn_Parameter
    Public SheetRowArray() As ModuB.SheetRow_Parameter

#End Region
#Region "SheetColumnArray"
    ''' <summary>
    ''' Grows the outer array to upper bound intInd, then sizes only that element's Column array to
    ''' upper bound intColumn. For example, SheetColumnArray_ReDim(2, 5) gives three outer slots,
    ''' and slot 2 gets six columns; the inner arrays of the other slots stay as they were.
    ''' </summary>
    Public Sub SheetColumnArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim Preserve SheetColumnArray(intInd)
        ReDim Preserve SheetColumnArray(intInd).Column(intColumn)
    End Sub

    ''' <summary>
    ''' Returns the inner length, which is one more than the intColumn last passed for this slot. It
    ''' raises an exception if that slot's Column array was never sized.
    ''' </summary>
    Public Function SheetColumnArray_Column_Count(ByVal intInd As Short) As Integer
        Return SheetColumnArray(intInd).Column.Count
    End Function
#End Region

#Region "SheetRowArray"
    ''' <summary>
    ''' Same two-level pattern as SheetColumnArray_ReDim, applied to the Row array of slot intInd.
    ''' </summary>
    Public Sub SheetRowArray_ReDim(ByVal intInd As Short, ByVal intRow As Integer)
        ReDim Preserve SheetRowArray(intInd)
        ReDim Preserve SheetRowArray(intInd).Row(intRow)
    End Sub

    Public Function SheetRowArray_Row_Count(ByVal intInd As Short) As Integer
        Return SheetRowArray(intInd).Row.Count
    End Function
#End Region
    ''' <summary>
    ''' Set to True in Shown and never cleared in this class. It gates
    ''' TabControl2_SelectedIndexChanged.
    ''' </summary>
    Public blnShown As Boolean
    ''' <summary>
    ''' When Data_Update_100 is True, the timer is started here, so its automatic action runs only
    ''' after the form is visible.
    ''' </summary>
    Private Sub J000F_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        blnShown = True
        If Data_Update_100 Then
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled first so it fires only once. It then runs the same pair as button 6,
    ''' marks the result with intCancel 0 and closes. FormClosing still calls J000Fun, which can
    ''' keep the form open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Call O000Mnu(Me, 7, 6)
        intCancel = 0
        Me.Close()
    End Sub

#Region "オートメーションオブジェクト"
    ''' <summary>
    ''' Late-bound objects used as Object. FormClosed closes and releases them in the order book,
    ''' books, then application.
    ''' </summary>
    Public WithEvents tAppExcel As Object
    Public WithEvents tBooksExcel As Object
    Public WithEvents tBookExcel As Object
#End Region
#Region "オートナンバーのカウントの初期値"
    ''' <summary>
    ''' Auto-implemented properties that start at 0; this class neither reads nor writes them.
    ''' </summary>
    Public Property t_0012_int002_Count() As Integer
    Public Property t_0012_int013_Count() As Integer
#End Region
End Class
