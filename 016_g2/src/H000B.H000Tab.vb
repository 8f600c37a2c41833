Partial Module H000B
    ''' <summary>
    ''' Rebuilds frm.TabControl1 with one tab per tab row of pattern lng000 (t_1021, sin002 -1, not
    ''' deleted, in sin020 order), as E000Tab does for documents. Each page holds a list view
    ''' named ListView plus its position, wired to H000F's ListView_ handlers, whose Tag, like the
    ''' page's, is the tab number sin020.
    ''' </summary>
    Public Function H000Tab(ByRef frm As H000F, ByRef bytID As Byte, ByRef lng000 As Integer) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim rs As ADODB.Recordset = Nothing
        Dim i As Short

        ' Old pages are dropped before the query runs, so a failed query leaves the control with
        ' no tabs at all.
        frm.TabControl1.TabPages.Clear()
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' The explicit Is Null test keeps rows whose tin001 is Null, because Null <> 2 alone would
        ' not match them.
        cmd.CommandText = "SELECT sin020, vch021 FROM t_1021 WHERE tin000 = ? AND int000 = ? AND sin002 = -1 AND (tin001 Is Null OR tin001 <> 2) ORDER BY sin020"
        ' Values bind to the two ? placeholders in order: tin000 gets frm.intTool + bytID, so 10
        ' and 2 give 12, and int000 gets lng000. A failure returns before the Try, so its Finally
        ' does not run.
        If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, New Object() {frm.intTool + bytID, lng000}) Then
            Log(1, cmd.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Try
            Do Until rs.EOF
                ' i starts at 0, so names run TabPage0, TabPage1 and on in query order,
                ' independent of sin020. A Null vch021 leaves the tab text empty.
                Dim tp As New TabPage With {.Name = "TabPage" & i, .Text = If(IsDBNull(rs.Fields("vch021").Value), "", rs.Fields("vch021").Value), .Tag = rs.Fields("sin020").Value}
                Dim LV As New ListView With {.Name = "ListView" & i, .Tag = rs.Fields("sin020").Value, .AllowDrop = True, .Dock = DockStyle.Fill,
                                             .View = View.Details, .FullRowSelect = True, .HideSelection = False,
                                             .SmallImageList = N100F.ImageList(1), .LargeImageList = N100F.ImageList(2)}
                ' Each list view gets its own handler subscriptions, since the pages are created
                ' anew on every rebuild.
                AddHandler LV.ColumnClick, AddressOf frm.ListView_ColumnClick
                AddHandler LV.ColumnReordered, AddressOf frm.ListView_ColumnReordered
                AddHandler LV.ColumnWidthChanged, AddressOf frm.ListView_ColumnWidthChanged
                AddHandler LV.DoubleClick, AddressOf frm.ListView_DoubleClick
                AddHandler LV.DragDrop, AddressOf frm.ListView_DragDrop
                AddHandler LV.DragLeave, AddressOf frm.ListView_DragLeave
                AddHandler LV.DragOver, AddressOf frm.ListView_DragOver
                AddHandler LV.Enter, AddressOf frm.ListView_Enter
                AddHandler LV.GotFocus, AddressOf frm.ListView_GotFocus
                AddHandler LV.LostFocus, AddressOf frm.ListView_LostFocus
                AddHandler LV.ItemDrag, AddressOf frm.ListView_ItemDrag
                AddHandler LV.ItemSelectionChanged, AddressOf frm.ListView_ItemSelectionChanged
                AddHandler LV.MouseDown, AddressOf frm.ListView_MouseDown
                AddHandler LV.MouseUp, AddressOf frm.ListView_MouseUp
                tp.Controls.Add(LV)
                frm.TabControl1.TabPages.Add(tp)
                i += 1S
                rs.MoveNext()
            Loop
            ' An empty result still returns True and leaves the control with no tabs.
            Return True
        Catch ex As Exception
            Log(2, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Closing here covers both the normal return and the logged exception.
            rs.Close()
        End Try
    End Function
End Module
