' Helpers for the F100F form, each taking the form ByRef and reading or writing its controls and
' fields directly. One fills status-strip labels from a row of SpreadDT1. Others save values to or
' read them from database tables through the ADODB_Processing wrapper, filtering on frm.intTool
' and frm.lngUID. After a colour change or an aggregation run, the tree is cleared, rebuilt with
' F100Tre for "T0", "T1" and "T2", and only then given a selection by F100TreSel, so that the node
' being selected already exists.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Microsoft.VisualBasic.Compatibility


Partial Module F100B
    ''' <summary>
    ''' Fills the status labels from row lngRow of SpreadDT1. A row index at or past Rows.Count
    ''' clears every label and resets Label3 to its bare caption. The function returns True in both
    ''' cases.
    ''' </summary>
    Public Function F100ToolStrip(ByRef frm As F100F, ByRef lngRow As Integer) As Boolean
        Dim strKeta As String = ""
        If lngRow < frm.SpreadDT1.Rows.Count Then
            ' frm.intKet sets the number of decimals shown for column 12, from 0 to 4. Values 0
            ' and 3 both give two decimals.
            Select Case frm.intKet
                Case 0
                    strKeta = "##0.00"
                Case 1
                    strKeta = "##0"
                Case 2
                    strKeta = "##0.0"
                Case 3
                    strKeta = "##0.00"
                Case 4
                    strKeta = "##0.000"
                Case 5
                    strKeta = "##0.0000"
            End Select
            ' Every column is checked with IsDBNull first, so a null value shows as an empty label
            ' rather than reaching the assignment or VB6.Format. Columns 5, 6, 7 and 9 are shown
            ' as stored.
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(5)) Then
                frm.ToolStripStatusLabel2.Text = frm.SpreadDT1.Rows(lngRow).Item(5)
            Else
                frm.ToolStripStatusLabel2.Text = ""
            End If
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(6)) Then
                frm.ToolStripStatusLabel3.Text = frm.SpreadDT1.Rows(lngRow).Item(6)
            Else
                frm.ToolStripStatusLabel3.Text = ""
            End If
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(7)) Then
                frm.ToolStripStatusLabel4.Text = frm.SpreadDT1.Rows(lngRow).Item(7)
            Else
                frm.ToolStripStatusLabel4.Text = ""
            End If
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(8)) Then
                ' "#,#0.00" adds a thousands separator and two fixed decimals, so 1234.5 shows as
                ' 1,234.50.
                frm.ToolStripStatusLabel6.Text = VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(8), "#,#0.00")
            Else
                frm.ToolStripStatusLabel6.Text = ""
            End If
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(9)) Then
                frm.ToolStripStatusLabel7.Text = frm.SpreadDT1.Rows(lngRow).Item(9)
            Else
                frm.ToolStripStatusLabel7.Text = ""
            End If
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(11)) Then
                ' Column 11 is formatted as a whole number with separators, so 1234 shows as
                ' 1,234.
                frm.ToolStripStatusLabel9.Text = VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(11), "#,#0")
            Else
                frm.ToolStripStatusLabel9.Text = ""
            End If
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(12)) Then
                frm.ToolStripStatusLabel11.Text = VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(12), strKeta)
            Else
                frm.ToolStripStatusLabel11.Text = ""
            End If
            If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(13)) Then
                frm.ToolStripStatusLabel13.Text = VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(13), "#,#0.00")
            Else
                frm.ToolStripStatusLabel13.Text = ""
            End If
            ' Label3 reuses the label texts already formatted above, so it must be built after
            ' them.
            frm.Label3.Text = "月別数量          数量[" & frm.ToolStripStatusLabel6.Text & "]     換算率[" & frm.ToolStripStatusLabel11.Text & "]"
        Else
            frm.ToolStripStatusLabel2.Text = ""
            frm.ToolStripStatusLabel3.Text = ""
            frm.ToolStripStatusLabel4.Text = ""
            frm.ToolStripStatusLabel6.Text = ""
            frm.ToolStripStatusLabel7.Text = ""
            frm.ToolStripStatusLabel9.Text = ""
            frm.ToolStripStatusLabel11.Text = ""
            frm.ToolStripStatusLabel13.Text = ""
            frm.Label3.Text = "月別数量"
        End If
        F100ToolStrip = True
    End Function
    ''' <summary>
    ''' Writes frm.sngRow into the t_0101 row with tin001 = 0 and frm.sngCol into the row with
    ''' tin001 = 1, both keyed by tool (intTool + 20), user and int001 = -1. A missing row is
    ''' skipped silently. A failed open, update or exception returns False at once, so the first
    ''' value may already be saved when the second fails.
    ''' </summary>
    Public Function F100PutHan(ByRef frm As F100F) As Boolean
        Dim cm As New ADODB_Processing.Recordset
        Dim I As Short
        Dim conn(0) As ADODB.Recordset
        Dim strSQL As String
        For I = 0 To 1
            strSQL = ModuB.SQL_SELECT_FROM("t_0101") &
                                    " WHERE tin000 = " & frm.intTool + 20 &
                                    " AND int000 = " & frm.lngUID &
                                    " AND tin001 = " & I &
                                    " AND int001 = -1"
            If cm.Open(My.Settings.ADODB_ConnectionClass, conn(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    If conn(0).BOF = False And conn(0).EOF = False Then

                        Select Case I
                            Case 0
                                conn(0).Fields("rea010").Value = frm.sngRow
                            Case 1
                                conn(0).Fields("rea010").Value = frm.sngCol
                            Case 2
                        End Select

                        If cm.Update(conn(0)) = False Then
                            Log(1, cm.Exception, EventLogEntryType.Warning)
                            cm.CancelUpdate(conn(0))
                            Return False
                        End If
                    End If
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' Finally closes the recordset on every pass, including passes that exit early
                    ' through Return.
                    cm.Close(conn(0))
                End Try
            Else
                Log(3, cm.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Restores the tree selection saved for this machine, tool and user in t_0109. The stored
    ''' int010 gives a code such as "T5". F100TreSub is called with tre ByRef, and when it succeeds
    ''' and sets tre, that node is selected.
    ''' </summary>
    Public Function F100TreSel(ByRef frm As F100F) As Boolean
        Dim cm As New ADODB_Processing.Recordset
        Dim conn(2) As ADODB.Recordset
        Dim strSQL As String
        Dim strCode As String
        Dim tre As TreeNode
        strSQL = ModuB.SQL_SELECT_FROM("t_0109") &
                                " WHERE vch000 = '" & System.Environment.MachineName & "'" &
                                " AND tin000 = " & frm.intTool &
                                " AND int000 = " & frm.lngUID &
                                " AND int001 = 0"
        If cm.Open(My.Settings.ADODB_ConnectionClass, conn(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If conn(2).BOF = False And conn(2).EOF = False Then
                    strCode = "T" & conn(2).Fields("int010").Value.ToString
                    tre = Nothing
                    If F100TreSub(strCode, strCode, frm.TreeView.Item(CShort(0)).Nodes, tre) = False Then
                        ' Falls back to "T10" when the stored code is not found. The same fallback
                        ' is used below when no row exists at all. The function still returns True
                        ' if neither node is found.
                        strCode = "T10"
                        tre = Nothing
                        If F100TreSub(strCode, strCode, frm.TreeView.Item(CShort(0)).Nodes, tre) = False Then
                        Else
                            If Not IsNothing(tre) Then
                                frm.TreeView.Item(0).SelectedNode = tre
                            End If
                        End If
                    Else
                        If Not IsNothing(tre) Then
                            frm.TreeView.Item(0).SelectedNode = tre
                        End If
                    End If
                Else
                    strCode = "T10"
                    tre = Nothing
                    If F100TreSub(strCode, strCode, frm.TreeView.Item(CShort(0)).Nodes, tre) = False Then
                    Else
                        If Not IsNothing(tre) Then
                            frm.TreeView.Item(0).SelectedNode = tre
                        End If
                    End If
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                cm.Close(conn(2))
            End Try
        Else
            Log(2, cm.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Applies the background colour chosen in frmE900.ComboBox1 (0 transparent, 1 pink, 2 yellow),
    ''' then refreshes whichever tab is showing. Any other index leaves the colours unchanged.
    ''' </summary>
    Public Function F100Cmb(ByRef frm As F100F) As Boolean
        Select Case frm.frmE900.ComboBox1.SelectedIndex
            Case 0
                frm.SplitContainer1.BackColor = Color.Transparent
                frm.TabPage3.BackColor = Color.Transparent
            Case 1
                frm.SplitContainer1.BackColor = Color.LightPink
                frm.TabPage3.BackColor = Color.LightPink
            Case 2
                frm.SplitContainer1.BackColor = Color.LightYellow
                frm.TabPage3.BackColor = Color.LightYellow
        End Select
        Select Case frm.TabControl1.SelectedIndex
            Case 0
            Case 1
                F100Pst(frm)
                frm.TreeView.Item(CShort(0)).Nodes.Clear()
                F100Tre(frm, 0, "T0")
                F100Tre(frm, 0, "T1")
                F100Tre(frm, 0, "T2")
                F100TreSel(frm)
                F100Ver(frm, 0)
                Select Case frm.TabControl4.SelectedIndex
                    Case 0
                    Case 1
                        With frm.FpSpread1.Sheets(0)
                            ' The sheet's active row is saved and restored around F100ProGet, so
                            ' the user's position survives the reload.
                            Dim tmp As Integer = .ActiveRowIndex
                            F100ProGet(frm, tmp)
                            .ActiveRowIndex = tmp
                        End With
                End Select
            Case 2
                ' intCmbCha is set to -1 before F100Pst and F100Grf run for the graph tab.
                frm.intCmbCha = -1
                F100Pst(frm)
                F100Grf(frm)
        End Select
    End Function
    ''' <summary>
    ''' Runs the calculation and aggregation. When the F100F_Ritu_ShowForm setting is False, the
    ''' F110F dialog is shown first. The run proceeds only if that dialog leaves intCancel at 0, in
    ''' which case F100RitDsp applies its values. When the setting is True, the dialog is skipped.
    ''' </summary>
    Public Function F100SyuKei(ByRef frm As F100F) As Boolean
        Dim KaKeiFlg As Boolean = False
        If My.Settings.F100F_Ritu_ShowForm = False Then
            Dim dlg As New F110F
            F110B.F110Sho(dlg, frm)
            If dlg.intCancel = 0 Then
                F100RitDsp(frm)
                KaKeiFlg = True
            End If
            dlg = Nothing
        Else
            KaKeiFlg = True
        End If
        If KaKeiFlg = True Then
            Dim Q000F As New Q000F
            Q000F.Text = "計算集計 実行中"
            Q000F.strMode = "F110"
            Q000F.frm = frm
            ' Q000F carries out the run in mode "F110" with the form attached. Only an OK result
            ' triggers the completion message and the refresh.
            If Q000F.ShowDialog = DialogResult.OK Then
                Beep()
                MessageBox.Show("計算集計 を終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The tree is rebuilt whatever tab is active. Restoring the selection and
                ' reloading the sheet happen only on tab 1, and the graph is redrawn only on tab
                ' 2.
                frm.TreeView.Item(CShort(0)).Nodes.Clear()
                F100Tre(frm, 0, "T0")
                F100Tre(frm, 0, "T1")
                F100Tre(frm, 0, "T2")
                Select Case frm.TabControl1.SelectedIndex
                    Case 0
                    Case 1
                        F100TreSel(frm)
                        F100Ver(frm, 0)
                        Select Case frm.TabControl4.SelectedIndex
                            Case 0
                            Case 1
                                With frm.FpSpread1.Sheets(0)
                                    Dim tmp As Integer = .ActiveRowIndex
                                    F100ProGet(frm, tmp)
                                    .ActiveRowIndex = tmp
                                End With
                        End Select
                    Case 2
                        F100Grf(frm)
                End Select
            End If
        End If
    End Function
    ''' <summary>
    ''' Counts how many parent links lie above node lng001 and adds that count to intLeb. It looks
    ''' up the t_0100 row whose int001 is lng001, reads its int002 and recurses on that value. Each
    ''' level adds 1 after the deeper call returns. Example: 5 has int002 3, 3 has int002 0, and no
    ''' row exists for 0. The call for 0 returns True unchanged, so intLeb goes from 0 to 1 at 3 and
    ''' to 2 at 5.
    ''' </summary>
    Public Function F100OutLeb(ByRef frm As Object, ByRef lng001 As Integer, ByRef intLeb As Short, ByRef strException As String) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim lng002 As Integer
        Dim conn(2) As ADODB.Recordset
        Dim strSQL As String
        strSQL = ModuB.SQL_SELECT_FROM("t_0100") &
            " WHERE tin000 = " & frm.intTool + 20 &
            " AND int000 = " & frm.lngUID &
            " AND int001 = " & lng001
        ' Each recursion level opens and closes its own recordset. On failure, strException
        ' carries the message back up through every level.
        If rs.Open(My.Settings.ADODB_ConnectionClass, conn(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If conn(0).BOF = False And conn(0).EOF = False Then
                    lng002 = conn(0).Fields("int002").Value
                    If F100OutLeb(frm, lng002, intLeb, strException) = True Then
                        intLeb += 1
                    Else
                        Return False
                    End If
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                rs.Close(conn(0))
            End Try
        Else
            Log(2, rs.Exception, EventLogEntryType.Warning)
            strException = rs.Exception
            Return False
        End If
        Return True
    End Function
End Module
