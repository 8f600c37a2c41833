' Copies a set of rows within a numbered database table and sets up the main form's menus,
' toolbars and list bar for the editing screen. E000PutDatSub opens the whole table for writing
' and a filtered, read-only view of the source rows. It appends a copy of each source row with
' only tin000 changed. E000Aba works through the items of the N100F menus and toolbars, matching
' each by the part of its name after the first three characters, and enables or shows it based on
' settings and the form's intTool and intDisp values. It fills SSListBar only once, while the list
' is still empty.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.Math
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Microsoft.VisualBasic.Compatibility


Partial Module E000B
    ''' <summary>
    ''' Returns True when every matching row was copied, or when none matched. It logs and returns
    ''' False at the first failure, and rows already added before that failure stay in the table.
    ''' frm is late-bound and must expose intTool and lngUID.
    ''' </summary>
    Function E000PutDatSub( _
                 ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim rsCopy As New ADODB_Processing.Recordset
        ' Only rs(1) and rs(2) are used: rs(1) is the writable target and rs(2) is the source
        ' rows.
        Dim rs(3) As Recordset
        Dim strSQL As String
        Dim s As Object
        ' The table number is zero-padded to four digits, so lngTbl 12 gives "t_0012". A number
        ' above 9999 keeps all its digits.
        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
        ' A dynamic, optimistic cursor over the whole table lets AddNew append the copies.
        If rsCopy.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) Then
            Try
                ' The + binds tighter than &, so the source tin000 is added before concatenation.
                ' For example, intTool 1 and bytFromID 2 filter on tin000 = 3.
                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID _
                & " AND tin001 = " & bytKub & " AND int001 = " & lngRec
                ' The source rows are read once, front to back, so a forward-only, read-only
                ' cursor is enough.
                If rsCopy.Open(My.Settings.ADODB_ConnectionClass, rs(2), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly) Then
                    Try
                        ' When MoveFirst reports False the loop is skipped and the function still
                        ' returns True.
                        If rsCopy.MoveFirst(rs(2)) Then
                            Do Until rs(2).EOF
                                If rsCopy.AddNew(rs(1)) Then
                                    ' Every source field is copied by name, including tin000,
                                    ' which is overwritten just below. This relies on source and
                                    ' target being the same table, so the column names match.
                                    For Each s In rs(2).Fields
                                        rs(1).Fields(s.Name).Value = rs(2).Fields(s.Name).Value
                                    Next
                                    ' Only tin000 changes, so the copy keeps the same int000,
                                    ' tin001 and int001 under the target slot. For example,
                                    ' intTool 1 and bytToID 5 give tin000 = 6.
                                    rs(1).Fields("tin000").Value = frm.intTool + bytToID
                                    If Not rsCopy.Update(rs(1)) Then
                                        GlobB.Log(1, rsCopy.Exception, EventLogEntryType.Warning)
                                        ' The pending new row is cancelled before returning so
                                        ' that rs(1) is not closed in the Finally block while
                                        ' still in edit mode.
                                        rsCopy.CancelUpdate(rs(1))
                                        Return False
                                    End If
                                Else
                                    GlobB.Log(2, rsCopy.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                ' Without this advance, EOF is never reached and the loop does not
                                ' end.
                                rs(2).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        ' Log codes 1 to 6 identify which step failed. Codes 3 and 5 carry
                        ' exception text, and the others carry the recordset helper's error.
                        GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Runs on every exit, including the Return statements inside the loop, so
                        ' the source is always closed before the target.
                        rsCopy.Close(rs(2))
                    End Try
                Else
                    GlobB.Log(4, rsCopy.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rsCopy.Close(rs(1))
            End Try
        Else
            GlobB.Log(6, rsCopy.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Item names are matched from their fourth character on, so a toolbar button and a menu item
    ''' with the same suffix get the same rule. A name shorter than three characters would make
    ''' Substring throw. Where a Select Case has no branch for the current intTool or intDisp, that
    ''' property keeps its previous value.
    ''' </summary>
    Sub E000Aba(ByRef frm As E000F)
        Dim intMax As Short
        Dim flg As Boolean = True
        N100F.t00.Visible = My.Settings.N100F_ToolStripPanel_Visible
        N100F.t01.Visible = My.Settings.N100F_ToolStripPanel_Visible
        N100F.t02.Visible = My.Settings.N100F_ToolStripPanel_Visible
        N100F.t05.Visible = My.Settings.N100F_ToolStripPanel_Visible
        N100F.t07.Visible = My.Settings.N100F_ToolStripPanel_Visible
        ' When the panel is hidden, the toolbars are placed directly on the form. Otherwise they
        ' are joined to the top panel in a single row.
        If My.Settings.N100F_ToolStripPanel_Visible = False Then
            N100F.t00.Parent = N100F
            N100F.t01.Parent = N100F
            N100F.t02.Parent = N100F
            N100F.t05.Parent = N100F
            N100F.t07.Parent = N100F
        Else
            N100F.TopToolStripPanel.Join(N100F.t00, New System.Drawing.Point(0, 0))
            ' Each toolbar starts where the previous one ends. For example, t00 at x 0 with width
            ' 120 puts t01 at x 120.
            N100F.TopToolStripPanel.Join(N100F.t01, New System.Drawing.Point(N100F.t00.Location.X + N100F.t00.Size.Width, 0))
            N100F.TopToolStripPanel.Join(N100F.t02, New System.Drawing.Point(N100F.t01.Location.X + N100F.t01.Size.Width, 0))
            N100F.TopToolStripPanel.Join(N100F.t05, New System.Drawing.Point(N100F.t02.Location.X + N100F.t02.Size.Width, 0))
            N100F.TopToolStripPanel.Join(N100F.t07, New System.Drawing.Point(N100F.t05.Location.X + N100F.t05.Size.Width, 0))
        End If
        Dim m00 As ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m00"), ToolStripMenuItem)
        For i As Short = 0 To m00.DropDownItems.Count - 1
            With m00.DropDownItems.Item(i)
                Select Case .Name.Substring(3)
                    Case "m0006", "m0007"
                        .Enabled = False
                        .Visible = False
                    Case Else
                        .Enabled = True
                        .Visible = True
                End Select
            End With
        Next
        With N100F.t00
            For i As Short = 0 To .Items.Count - 1
                With .Items(i)
                    .Enabled = True
                    .Visible = True
                End With
            Next
        End With
        Dim m01 As ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m01"), ToolStripMenuItem)
        m01.Enabled = True
        For i As Short = 0 To m01.DropDownItems.Count - 1
            With m01.DropDownItems.Item(i)
                Select Case .Name.Substring(3)
                    Case "m0112", "m0115"
                        .Enabled = True
                        .Visible = False
                    Case "m0120"
                        .Enabled = True
                        ' The template-editing item is shown only for tlTemp and hidden for
                        ' tlTemp2.
                        Select Case frm.intTool
                            Case ENM.E000Tool.tlTemp
                                .Visible = True
                            Case ENM.E000Tool.tlTemp2
                                .Visible = False
                        End Select
                    Case "m0150", "m0160"
                        ' m0150 and m0160 stay visible in both display modes and are only disabled
                        ' in dpDR.
                        Select Case frm.intDisp
                            Case ENM.E000Disp.dpDoc
                                .Enabled = True
                            Case ENM.E000Disp.dpDR
                                .Enabled = False
                        End Select
                        .Visible = True
                    Case "m0191"
                        .Enabled = False
                        .Visible = False
                    Case Else
                        .Enabled = True
                        .Visible = True
                End Select
            End With
        Next
        ' The t01 buttons follow exactly the same rules as the m01 menu, so the toolbar mirrors
        ' the menu. Any change to one should be repeated in the other.
        With N100F.t01
            .Enabled = True
            For i As Short = 0 To .Items.Count - 1
                With .Items(i)
                    Select Case .Name.Substring(3)
                        Case "m0112", "m0115"
                            .Enabled = True
                            .Visible = False
                        Case "m0120"
                            .Enabled = True
                            Select Case frm.intTool
                                Case ENM.E000Tool.tlTemp
                                    .Visible = True
                                Case ENM.E000Tool.tlTemp2
                                    .Visible = False
                            End Select
                        Case "m0150", "m0160"
                            Select Case frm.intDisp
                                Case ENM.E000Disp.dpDoc
                                    .Enabled = True
                                Case ENM.E000Disp.dpDR
                                    .Enabled = False
                            End Select
                            .Visible = True
                        Case "m0191"
                            .Enabled = False
                            .Visible = False
                        Case Else
                            .Enabled = True
                            .Visible = True
                    End Select
                End With
            Next
        End With

        Dim m02 As ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m02"), ToolStripMenuItem)
        For i As Short = 0 To m02.DropDownItems.Count - 1
            With m02.DropDownItems.Item(i)
                Select Case .Name.Substring(3)
                    ' This is a string range, so m0231, m0232, m0233 and any other name that sorts
                    ' between the bounds are hidden.
                    Case "m0231" To "m0233"
                        .Enabled = False
                        .Visible = False
                    Case "m0240"
                        .Enabled = True
                        .Visible = False
                    Case Else
                        .Enabled = True
                        .Visible = True
                End Select
            End With
        Next
        With N100F.m0210
            For i As Short = 0 To .Items.Count - 1
                With .Items(i)
                    Select Case .Name.Substring(3)
                        Case "m0220"
                            ' m0220 is available only in dpDR mode. In dpDoc mode it is both
                            ' disabled and hidden.
                            Select Case frm.intDisp
                                Case ENM.E000Disp.dpDoc
                                    .Enabled = False
                                    .Visible = False
                                Case ENM.E000Disp.dpDR
                                    .Enabled = True
                                    .Visible = True
                            End Select
                        Case Else
                            .Enabled = True
                            .Visible = True
                    End Select
                End With
            Next
        End With

        With N100F.t02
            For i As Short = 0 To .Items.Count - 1
                With .Items(i)
                    Select Case .Name.Substring(3)
                        Case "m0240"
                            .Enabled = True
                            .Visible = False
                        Case Else
                            .Enabled = True
                            .Visible = True
                    End Select
                End With
            Next
        End With
        ' The same toolbar button reads "document creation" in dpDoc mode and "submission
        ' management" in dpDR mode.
        Select Case frm.intDisp
            Case ENM.E000Disp.dpDoc
                N100F.t02m0250.Text = "書類作成"
            Case ENM.E000Disp.dpDR
                N100F.t02m0250.Text = "提出管理"
        End Select

        Dim m04 As ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m04"), ToolStripMenuItem)
        For i As Short = 0 To m04.DropDownItems.Count - 1
            With m04.DropDownItems.Item(i)
                Select Case .Name.Substring(3)
                    ' These three items stay visible but disabled.
                    Case "m0400", "m0401", "m0402"
                        .Enabled = False
                    Case Else
                        .Enabled = True
                End Select
                .Visible = True
            End With
        Next

        Dim m05 As ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m05"), ToolStripMenuItem)
        For i As Short = 0 To m05.DropDownItems.Count - 1
            With m05.DropDownItems.Item(i)
                Select Case .Name.Substring(3)
                    ' m0560 gets the same state as every other item in this menu.
                    Case "m0560"
                        .Enabled = True
                    Case Else
                        .Enabled = True
                End Select
                .Visible = True
            End With
        Next

        Dim m06 As ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m06"), ToolStripMenuItem)
        For i As Short = 0 To m06.DropDownItems.Count - 1
            With m06.DropDownItems.Item(i)
                .Enabled = True
                .Visible = True
            End With
        Next

        Dim m07 As ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m07"), ToolStripMenuItem)
        For i As Short = 0 To m07.DropDownItems.Count - 1
            With m07.DropDownItems.Item(i)
                .Enabled = True
                Select Case .Name.Substring(3)
                    Case "m0700"
                        .Visible = False
                    Case "m0706", "m0707"
                        .Visible = False
                    Case Else
                        .Visible = True
                End Select
            End With
        Next

        With N100F.t07
            ' This hides t07 after it was shown and docked above, so it ends up hidden whatever
            ' the setting says.
            .Visible = False
        End With

        Select Case My.Settings.N100F_SSListBar_Visible
            Case False
            Case True
                With N100F.SSListBar
                    ' Items are added only while the list is empty, so repeated calls do not add
                    ' duplicates. The tool-dependent items therefore reflect the intTool value of
                    ' the first call.
                    If .Items.Count = 0 Then
                        For i As Short = 0 To 5
                            Dim itm As New ListViewItem
                            ' Choose is 1-based, hence i + 1. Name and ImageKey are the same
                            ' string, so each item's image is looked up by its own name.
                            itm.Name = Choose(i + 1, "l0602", "l0110", "l0114", "l0009", "l0010", "l0011")
                            itm.Text = Choose(i + 1, "基本設定", "入力編集", "ページ･タイトル･目次", "プレビュー", "印刷", "イメージ")
                            itm.ImageKey = Choose(i + 1, "l0602", "l0110", "l0114", "l0009", "l0010", "l0011")
                            .Items.Add(itm)
                        Next
                        ' tlTemp gives intMax 2 and adds three items, including contracts. tlTemp2
                        ' gives intMax 1 and adds two items. Any other value leaves intMax at 0
                        ' and adds only the template item.
                        Select Case frm.intTool
                            Case ENM.E000Tool.tlTemp
                                intMax = 2
                            Case ENM.E000Tool.tlTemp2
                                intMax = 1
                        End Select
                        For i As Short = 0 To intMax
                            Dim itm As New ListViewItem
                            itm.Name = Choose(i + 1, "l0111", "l0203", "l0120")
                            itm.Text = Choose(i + 1, "テンプレートの編集", "プロパティ", "契約")
                            itm.ImageKey = Choose(i + 1, "l0111", "l0203", "l0120")
                            .Items.Add(itm)
                        Next
                    End If
                    ' Icon-size values other than 0 and 1 leave the current view unchanged.
                    Select Case My.Settings.S100F_List_Icon_Size
                        Case 0
                            .View = View.SmallIcon
                        Case 1
                            .View = View.LargeIcon
                    End Select

                End With
        End Select
    End Sub
End Module
