' Resets the main form N100F's menus, toolbars and left side bar to one fixed layout of enabled
' and visible items. It first shows or hides the toolbars from a saved setting, either docking
' them side by side in the top tool strip panel or placing them on the form. It then walks each
' top-level menu's drop-down items and the matching toolbar, choosing each item's state from its
' name with the first three characters removed. Finally it fills the side bar list once and sets
' its icon view from settings. Everything goes through the default form instance, so that form's
' controls must already exist.
Partial Module O000B
    ''' <summary>
    ''' Can run more than once, since every state is assigned outright and side bar items are only
    ''' added to an empty list.
    ''' </summary>
    Public Sub O000Aba(ByRef frm As O000F)
        ' One setting drives all five strips, so they are always shown or hidden together here.
        My.Forms.N100F.t00.Visible = My.Settings.N100F_ToolStripPanel_Visible
        My.Forms.N100F.t01.Visible = My.Settings.N100F_ToolStripPanel_Visible
        My.Forms.N100F.t02.Visible = My.Settings.N100F_ToolStripPanel_Visible
        My.Forms.N100F.t05.Visible = My.Settings.N100F_ToolStripPanel_Visible
        My.Forms.N100F.t07.Visible = My.Settings.N100F_ToolStripPanel_Visible
        If Not My.Settings.N100F_ToolStripPanel_Visible Then
            ' Reparenting onto the form takes each hidden strip out of the top panel, so it no
            ' longer takes up a row there.
            My.Forms.N100F.t00.Parent = My.Forms.N100F
            My.Forms.N100F.t01.Parent = My.Forms.N100F
            My.Forms.N100F.t02.Parent = My.Forms.N100F
            My.Forms.N100F.t05.Parent = My.Forms.N100F
            My.Forms.N100F.t07.Parent = My.Forms.N100F
        Else
            ' Join order matters: each strip's X is the previous strip's X plus its width, read
            ' after that strip has joined. For example, t00 at X 0 with width 180 puts t01 at X
            ' 180.
            My.Forms.N100F.TopToolStripPanel.Join(My.Forms.N100F.t00, New Point(0, 0))
            My.Forms.N100F.TopToolStripPanel.Join(My.Forms.N100F.t01, New Point(My.Forms.N100F.t00.Location.X + My.Forms.N100F.t00.Size.Width, 0))
            My.Forms.N100F.TopToolStripPanel.Join(My.Forms.N100F.t02, New Point(My.Forms.N100F.t01.Location.X + My.Forms.N100F.t01.Size.Width, 0))
            My.Forms.N100F.TopToolStripPanel.Join(My.Forms.N100F.t05, New Point(My.Forms.N100F.t02.Location.X + My.Forms.N100F.t02.Size.Width, 0))
            My.Forms.N100F.TopToolStripPanel.Join(My.Forms.N100F.t07, New Point(My.Forms.N100F.t05.Location.X + My.Forms.N100F.t05.Size.Width, 0))
        End If

        ' menu0
        Dim m0 As ToolStripMenuItem = CType(My.Forms.N100F.menuStrip.Items("m00"), ToolStripMenuItem)
        Dim o As ToolStripItem
        Dim i As Short
        ' The Items lookup by key gives Nothing if "m00" is absent, and the loop would then fail
        ' on DropDownItems.
        For i = 0 To m0.DropDownItems.Count - 1
            o = m0.DropDownItems.Item(i)
            ' Every item name needs at least three characters, or Substring throws. The rest, such
            ' as "m0006", is the key matched below.
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                ' These two are both disabled and hidden, while m0009 and m0010 below stay visible
                ' but greyed out.
                Case "m0006", "m0007"
                    o.Enabled = False
                    o.Visible = False
                Case "m0009", "m0010"
                    o.Enabled = False
                    o.Visible = True
                Case Else
                    o.Enabled = True
                    o.Visible = True
            End Select
            o = Nothing
        Next i
        ' The toolbar mirrors menu0 by greying out m0009 and m0010. It hides nothing, so m0006 and
        ' m0007 stay visible on it.
        For Each o In My.Forms.N100F.t00.Items
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                Case "m0009", "m0010"
                    o.Enabled = False
                Case Else
                    o.Enabled = True
            End Select
            o.Visible = True
            o = Nothing
        Next
        ' menu1
        Dim m1 As ToolStripMenuItem = CType(My.Forms.N100F.menuStrip.Items("m01"), ToolStripMenuItem)
        m1.Enabled = True
        For i = 0 To m1.DropDownItems.Count - 1
            o = m1.DropDownItems.Item(i)
            o.Enabled = True
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                ' String ranges compare text, so "m0116" To "m0118" matches "m0117" and also any
                ' longer name that sorts between the two ends.
                Case "m0110", "m0113", "m0114", "m0116" To "m0118"
                    o.Visible = False
                Case "m0120"
                    o.Visible = False
                Case "m0130"
                    o.Visible = False
                Case "m0150", "m0160"
                    o.Visible = False
                Case "m0190", "m0191"
                    o.Visible = False
                Case Else
                    o.Visible = True
            End Select
            o = Nothing
        Next i
        My.Forms.N100F.t01.Enabled = True
        For Each o In My.Forms.N100F.t01.Items
            o.Enabled = True
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                ' This list lacks "m0130", so a toolbar item with that key stays visible even
                ' though its menu counterpart is hidden.
                Case "m0110", "m0113", "m0114", "m0116" To "m0118"
                    o.Visible = False
                Case "m0120"
                    o.Visible = False
                Case "m0150", "m0160"
                    o.Visible = False
                Case "m0190", "m0191"
                    o.Visible = False
                Case Else
                    o.Visible = True
            End Select
            o = Nothing
        Next

        ' menu2
        Dim m2 As ToolStripMenuItem = My.Forms.N100F.menuStrip.Items("m02")
        For i = 0 To m2.DropDownItems.Count - 1
            o = m2.DropDownItems.Item(i)
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                ' Items m0231 to m0233 are both disabled and hidden.
                Case "m0231" To "m0233"
                    o.Enabled = False
                    o.Visible = False
                ' Items m0250 to m0252 stay enabled while hidden, so they remain usable through
                ' code or shortcut keys even though they are not shown.
                Case "m0250" To "m0252"
                    o.Enabled = True
                    o.Visible = False
                Case Else
                    o.Enabled = True
                    o.Visible = True
            End Select
            o = Nothing
        Next
        ' Only m0220 is switched off in this collection. Every other item is enabled and shown.
        For Each o In My.Forms.N100F.m0210.Items
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                Case "m0220"
                    o.Enabled = False
                    o.Visible = False
                Case Else
                    o.Enabled = True
                    o.Visible = True
            End Select
            o = Nothing
        Next
        For Each o In My.Forms.N100F.t02.Items
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                Case "m0250" To "m0252"
                    o.Enabled = True
                    o.Visible = False
                Case Else
                    o.Enabled = True
                    o.Visible = True
            End Select
            o = Nothing
        Next

        ' menu4
        Dim m4 As ToolStripMenuItem = CType(My.Forms.N100F.menuStrip.Items("m04"), ToolStripMenuItem)
        For i = 0 To m4.DropDownItems.Count - 1
            o = m4.DropDownItems.Item(i)
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                ' The first three entries of menu4 are shown greyed out, and everything else is
                ' enabled.
                Case "m0400", "m0401", "m0402"
                    o.Enabled = False
                Case Else
                    o.Enabled = True
            End Select
            o.Visible = True
            o = Nothing
        Next
        ' menu5
        Dim m5 As ToolStripMenuItem = CType(My.Forms.N100F.menuStrip.Items("m05"), ToolStripMenuItem)
        For i = 0 To m5.DropDownItems.Count - 1
            o = m5.DropDownItems.Item(i)
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                Case "m0560"
                    o.Enabled = True
                Case Else
                    o.Enabled = True
            End Select
            ' Both branches above enable the item, so every menu5 entry ends up enabled and
            ' visible.
            o.Visible = True
            o = Nothing
        Next
        ' menu6
        Dim m6 As ToolStripMenuItem = CType(My.Forms.N100F.menuStrip.Items("m06"), ToolStripMenuItem)
        For i = 0 To m6.DropDownItems.Count - 1
            o = m6.DropDownItems.Item(i)
            o.Enabled = True
            Dim s As String = o.Name.Substring(3)
            Select Case (s)
                ' These two stay enabled but are hidden.
                Case "m0602", "m0603"
                    o.Visible = False
                Case Else
                    o.Visible = True
            End Select
            o = Nothing
        Next
        ' menu7
        Dim m7 As ToolStripMenuItem = CType(My.Forms.N100F.menuStrip.Items("m07"), ToolStripMenuItem)
        For i = 0 To m7.DropDownItems.Count - 1
            Dim item As ToolStripItem = m7.DropDownItems.Item(i)
            item.Enabled = True
            Dim s As String = item.Name.Substring(3)
            Select Case (s)
                ' Only m0700 is hidden in menu7.
                Case "m0700"
                    item.Visible = False
                Case Else
                    item.Visible = True
            End Select
            item = Nothing
        Next
        ' Set last, this hides t07 regardless of the toolbar setting applied at the top.
        My.Forms.N100F.t07.Visible = False

        ' 左サイドバー
        With My.Forms.N100F.SSListBar
            ' When the setting is False, the side bar is left exactly as it was.
            Select Case My.Settings.N100F_SSListBar_Visible
                Case True
                    ' The empty-list check keeps repeated calls from adding the four entries
                    ' again.
                    If .Items.Count = 0 Then
                        Dim lvitem As ListViewItem
                        For i = 0 To 3
                            lvitem = New ListViewItem
                            ' Choose is 1-based, hence i + 1. Entries three and four share the
                            ' "l0203" image key.
                            lvitem.Name = CType(Choose(i + 1, "l0112", "l0111", "l0203", "l0240"), String)
                            lvitem.Text = CType(Choose(i + 1, "項目選択", "編集", "プロパティ", "プロパティ一括設定"), String)
                            lvitem.ImageKey = CType(Choose(i + 1, "l0112", "l0111", "l0203", "l0203"), String)
                            .Items.Add(lvitem)
                        Next
                    End If
                    ' A size of 0 gives small icons and 1 gives large ones. Any other value leaves
                    ' the current View unchanged.
                    Select Case My.Settings.S100F_List_Icon_Size
                        Case 0
                            .View = System.Windows.Forms.View.SmallIcon
                        Case 1
                            .View = System.Windows.Forms.View.LargeIcon
                    End Select
                Case False
            End Select
        End With
    End Sub
End Module
