' Sets up and keeps in step the menus, toolbars, image lists and status bar of the main MDI form
' N100F, driven by My.Settings values and database rows. Startup code applies icons, fonts and
' image lists and builds extra submenus from tables t_2000 to t_2060. N100Aba is the common reset
' step: it hands menu control to E000Aba or O000Aba while another child form of the current data
' kind is open, and otherwise returns every strip to its idle state. N100Mnu, N100Tool and N100Vis
' all end by calling it, and N100F.intData (0 for E000F, 1 for O000F) picks which child form
' counts.
Imports Microsoft.VisualBasic.Compatibility

Module N100B
	''' <summary>
	''' Gives menu and context-menu items fixed images, then picks toolbar icon sets and fonts from
	''' settings; Font_Size runs before the menu font assignments below, so those assignments are
	''' the last to set these strips' fonts.
	''' </summary>
	Sub N100Ini(ByRef frm As g2.N100F)
		'申請メニュー
		frm.m01m0102.Image = My.Resources.bmp2202
		frm.m01m0103.Image = My.Resources.bmp2203
		frm.m01m0105.Image = My.Resources.bmp2205
		frm.m01m0106.Image = My.Resources.bmp2206
		frm.m01m0110.Image = My.Resources.bmp2210
		frm.m01m0150.Image = My.Resources.bmp2806
		frm.m01m0160.Image = My.Resources.bmp2806
		frm.m01m0190.Image = My.Resources.bmp2805
		frm.m01m0191.Image = My.Resources.bmp2107
		'入札メニュー
		frm.m02m0210.Image = My.Resources.bmp2310
		frm.m02m0211.Image = My.Resources.bmp2311
		frm.m02m0212.Image = My.Resources.bmp2312
		frm.m02m0213.Image = My.Resources.bmp2313
		frm.m02m0214.Image = My.Resources.bmp2314
		frm.m02m0250.Image = My.Resources.bmp2810
		frm.m02m0251.Image = My.Resources.bmp2801
		frm.m02m0252.Image = My.Resources.bmp2800
		With frm
			' When the setting is False, each toolbar item keeps the DisplayStyle it had in the
			' designer.
			If My.Settings.S100F_Menu_Icon_Text Then
				.t00m0000.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t00m0001.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t00m0002.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t00m0003.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t00m0009.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t00m0010.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0102.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0103.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0105.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0106.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0120.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0150.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0160.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0190.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t01m0191.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t02m0203.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t02m0210.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t02m0250.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t05m0500.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
				.t07m0710.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
			End If
			' Value 0 selects 16x16 scaling and the 2xxx bitmaps; value 1 selects 32x32 and the
			' 6xxx bitmaps with matching last digits (bmp2100 becomes bmp6100); any other value
			' leaves the designer images and scaling in place.
			Select Case My.Settings.S100F_Menu_Icon_Size
				Case 0
					.t00.ImageScalingSize = New Size(16, 16)
					.t01.ImageScalingSize = New Size(16, 16)
					.t02.ImageScalingSize = New Size(16, 16)
					.t05.ImageScalingSize = New Size(16, 16)
					.t07.ImageScalingSize = New Size(16, 16)
					.t00m0000.Image = My.Resources.bmp2100
					.t00m0001.Image = My.Resources.bmp2101
					.t00m0002.Image = My.Resources.bmp2102
					.t00m0003.Image = My.Resources.bmp2103
					.t00m0009.Image = My.Resources.bmp2113
					.t00m0010.Image = My.Resources.bmp2114
					.t01m0102.Image = My.Resources.bmp2202
					.t01m0103.Image = My.Resources.bmp2203
					.t01m0105.Image = My.Resources.bmp2205
					.t01m0106.Image = My.Resources.bmp2206
					.t01m0120.Image = My.Resources.bmp2220
					.t01m0150.Image = My.Resources.bmp2806
					.t01m0160.Image = My.Resources.bmp2806
					.t01m0190.Image = My.Resources.bmp2805
					.t01m0191.Image = My.Resources.bmp2107
					.t02m0203.Image = My.Resources.bmp2303
					.t02m0210.Image = My.Resources.bmp2310
					.t02m0250.Image = My.Resources.bmp2810
					.t05m0500.Image = My.Resources.bmp2600
					.t07m0710.Image = My.Resources.bmp2810
				Case 1
					.t00.ImageScalingSize = New Size(32, 32)
					.t01.ImageScalingSize = New Size(32, 32)
					.t02.ImageScalingSize = New Size(32, 32)
					.t05.ImageScalingSize = New Size(32, 32)
					.t07.ImageScalingSize = New Size(32, 32)
					.t00m0000.Image = My.Resources.bmp6100
					.t00m0001.Image = My.Resources.bmp6101
					.t00m0002.Image = My.Resources.bmp6102
					.t00m0003.Image = My.Resources.bmp6103
					.t00m0009.Image = My.Resources.bmp6113
					.t00m0010.Image = My.Resources.bmp6114
					.t01m0102.Image = My.Resources.bmp6202
					.t01m0103.Image = My.Resources.bmp6203
					.t01m0105.Image = My.Resources.bmp6205
					.t01m0106.Image = My.Resources.bmp6206
					.t01m0120.Image = My.Resources.bmp6220
					.t01m0150.Image = My.Resources.bmp6806
					.t01m0160.Image = My.Resources.bmp6806
					.t01m0190.Image = My.Resources.bmp6805
					.t01m0191.Image = My.Resources.bmp6107
					.t02m0203.Image = My.Resources.bmp6303
					.t02m0210.Image = My.Resources.bmp6310
					.t02m0250.Image = My.Resources.bmp6810
					.t05m0500.Image = My.Resources.bmp6600
					.t07m0710.Image = My.Resources.bmp6810
			End Select
		End With
		'本紙ﾒﾆｭｰ
		frm.p01m0102.Image = My.Resources.bmp2202
		frm.p01m0103.Image = My.Resources.bmp2203
		frm.p01m0105.Image = My.Resources.bmp2205
		frm.p01m0106.Image = My.Resources.bmp2206
		frm.p01m0110.Image = My.Resources.bmp2210
		Font_Size(frm)
		'メニューフォント
		frm.t00.Font = My.Settings.S100F_Font_Menu
		frm.t01.Font = My.Settings.S100F_Font_Menu
		frm.t02.Font = My.Settings.S100F_Font_Menu
		frm.t05.Font = My.Settings.S100F_Font_Menu
		frm.t07.Font = My.Settings.S100F_Font_Menu
		frm.m00.Font = My.Settings.S100F_Font_Menu
		frm.m0006.Font = My.Settings.S100F_Font_Menu
		frm.m0007.Font = My.Settings.S100F_Font_Menu
		frm.m00m0006.Font = My.Settings.S100F_Font_Menu
		frm.m00m0007.Font = My.Settings.S100F_Font_Menu
		frm.m01.Font = My.Settings.S100F_Font_Menu
		frm.m02.Font = My.Settings.S100F_Font_Menu
		frm.m0210.Font = My.Settings.S100F_Font_Menu
		frm.m0250.Font = My.Settings.S100F_Font_Menu
		frm.m03.Font = My.Settings.S100F_Font_Menu
		frm.m0309.Font = My.Settings.S100F_Font_Menu
		frm.m04.Font = My.Settings.S100F_Font_Menu
		frm.m05.Font = My.Settings.S100F_Font_Menu
		frm.m06.Font = My.Settings.S100F_Font_Menu
		frm.m07.Font = My.Settings.S100F_Font_Menu
		frm.p01.Font = My.Settings.S100F_Font_Menu
		frm.p02.Font = My.Settings.S100F_Font_Menu
		frm.p03.Font = My.Settings.S100F_Font_Menu
		frm.p04.Font = My.Settings.S100F_Font_Menu
		frm.p05.Font = My.Settings.S100F_Font_Menu
		frm.p06.Font = My.Settings.S100F_Font_Menu
		frm.P08.Font = My.Settings.S100F_Font_Menu
		frm.p09.Font = My.Settings.S100F_Font_Menu
		frm.p10.Font = My.Settings.S100F_Font_Menu
		frm.p11.Font = My.Settings.S100F_Font_Menu
		frm.p12.Font = My.Settings.S100F_Font_Menu
		With frm
			.PictureBox.Visible = My.Settings.N100F_StatusBar_Visible
			Dim i As Integer
			' Status bar items get the same font as the menus; with no items the loop does
			' nothing.
			For i = 0 To .StatusBar.Items.Count - 1
				.StatusBar.Items(i).Font = My.Settings.S100F_Font_Menu
			Next i
			.SSListBar.Visible = My.Settings.N100F_SSListBar_Visible
			If My.Settings.N100F_SSListBar_Visible Then
				With .SSListBar
				End With
			End If
		End With
	End Sub

	''' <summary>
	''' Every branch calls menu_Events with the same arguments; only mn0 = m02_ together with mn1 =
	''' m0200_ also calls N100Aba afterwards, so menus are reset after that event has run.
	''' </summary>
	Sub N100Mnu(ByRef frm As System.Windows.Forms.Form, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
		Select Case mn0
			Case N100F_mn0.m02_
				Select Case mn1
					Case N100F_mn1.m0200_
						menu_Events(mn0, mn1, mn2, mn3, mn4)
						N100Aba(frm)
					Case Else
						menu_Events(mn0, mn1, mn2, mn3, mn4)
				End Select
			Case Else
				menu_Events(mn0, mn1, mn2, mn3, mn4)
		End Select
	End Sub

	''' <summary>
	''' Shutdown is passed straight to S000Cls.
	''' </summary>
	Sub N100End()
		S000Cls()
	End Sub

	''' <summary>
	''' Loads keyed images into the form's three ImageList entries and builds new small and large
	''' lists for SSListBar, so items can refer to an image by key such as "e1" or "l0110".
	''' </summary>
	Sub N100Ima(ByRef frm As g2.N100F)
		With frm.ImageList(0).Images
			.Add("p1", My.Resources.bmp1101)
			.Add("p2", My.Resources.bmp1102)
			.Add("p3", My.Resources.bmp1103)
			.Add("p4", My.Resources.bmp1104)
			.Add("p5", My.Resources.bmp1105)
			.Add("p6", My.Resources.bmp1106)
		End With
		'     等                保                局                支                パート　タイム
		With frm.ImageList(1).Images
			.Add("e1", My.Resources.bmp1201)
			.Add("e2", My.Resources.bmp1202)
			.Add("e3", My.Resources.bmp1203)
			.Add("e4", My.Resources.bmp1204)
			.Add("e5", My.Resources.bmp1205)
			.Add("e6", My.Resources.bmp1206)
			.Add("t1", My.Resources.bmp1301)
			.Add("t2", My.Resources.bmp1302)
			.Add("t5", My.Resources.bmp1305)
			.Add("o1", My.Resources.bmp1311)
			.Add("o2", My.Resources.bmp1312)
			.Add("r1", My.Resources.bmp1321)
			.Add("r2", My.Resources.bmp1322)
			.Add("l0", My.Resources.bmp1150)
			.Add("l1", My.Resources.bmp1151)
			.Add("l2", My.Resources.bmp1152)
		End With
		'                          等                保                局                支                パート　タイム
		With frm.ImageList(2).Images
			.Add("e1", My.Resources.bmp1601)
			.Add("e2", My.Resources.bmp1602)
			.Add("e3", My.Resources.bmp1603)
			.Add("e4", My.Resources.bmp1604)
			.Add("e5", My.Resources.bmp1605)
			.Add("e6", My.Resources.bmp1606)
			.Add("t1", My.Resources.bmp1701)
			.Add("t2", My.Resources.bmp1702)
			.Add("t5", My.Resources.bmp1705)
			.Add("o1", My.Resources.bmp1711)
			.Add("o2", My.Resources.bmp1712)
			.Add("r1", My.Resources.bmp1721)
		End With
		' ImageSize is set before any image is added, so every image in each list is held at 16x16
		' or 32x32.
		Dim imlSmall As New ImageList , imlLarge As New ImageList
		imlSmall.ImageSize = New Size(16, 16)
		With imlSmall.Images
			.Add("l0602", My.Resources.bmp2702)
			.Add("l0110", My.Resources.bmp2210)
			.Add("l0111", My.Resources.bmp2211)
			.Add("l0112", My.Resources.bmp2212)
			.Add("l0114", My.Resources.bmp2214)
			.Add("l0009", My.Resources.bmp2113)
			.Add("l0010", My.Resources.bmp2114)
			.Add("l0203", My.Resources.bmp2303)
			.Add("l0120", My.Resources.bmp2220)
		End With
		frm.SSListBar.SmallImageList = imlSmall
		imlLarge.ImageSize = New Size(32, 32)
		With imlLarge.Images
			.Add("l0602", My.Resources.bmp6702)
			.Add("l0110", My.Resources.bmp6210)
			.Add("l0111", My.Resources.bmp6211)
			.Add("l0112", My.Resources.bmp6212)
			.Add("l0114", My.Resources.bmp6214)
			.Add("l0009", My.Resources.bmp6113)
			.Add("l0010", My.Resources.bmp6114)
			' "l0011" exists only in the large list, so an item using that key shows no image in
			' small-icon view.
			.Add("l0011", My.Resources.bmp6112)
			.Add("l0203", My.Resources.bmp6303)
			.Add("l0120", My.Resources.bmp6220)
		End With
		frm.SSListBar.LargeImageList = imlLarge
	End Sub

	''' <summary>
	''' Looks for another open MDI child of the kind chosen by N100F.intData; if one exists, its own
	''' Aba routine sets the menus and nothing else here runs, otherwise every strip is reset to the
	''' state with no document open. For an intData other than 0 or 1 no search is made and the
	''' reset always happens.
	''' </summary>
	Sub N100Aba(ByRef actFrm As Object)
		Dim blnExist As Boolean = False
		Dim frm As Object
		Select Case N100F.intData
			Case 0
				For Each frm In My.Application.OpenForms
					' Skips the main form and the form passed in by comparing handles, so a child
					' that is being handled itself does not count as the other open document; both
					' conditions are evaluated because And does not short-circuit.
					If frm.Name <> "N100F" And frm.Handle <> actFrm.Handle Then
						If Not frm.MdiParent Is Nothing _
						And frm.Name = "E000F" Then
							E000Aba(frm)
							blnExist = True
							Exit For
						End If
					End If
				Next
			Case 1
				For Each frm In My.Application.OpenForms
					If frm.Name <> "N100F" And frm.Handle <> actFrm.Handle Then
						If Not frm.MdiParent Is Nothing _
						And frm.Name = "O000F" Then
							O000Aba(frm)
							blnExist = True
							Exit For
						End If
					End If
				Next
		End Select
		If Not blnExist Then
			' All five toolbars follow the one visibility setting.
			N100F.t00.Visible = My.Settings.N100F_ToolStripPanel_Visible
			N100F.t01.Visible = My.Settings.N100F_ToolStripPanel_Visible
			N100F.t02.Visible = My.Settings.N100F_ToolStripPanel_Visible
			N100F.t05.Visible = My.Settings.N100F_ToolStripPanel_Visible
			N100F.t07.Visible = My.Settings.N100F_ToolStripPanel_Visible
			' Each strip joins the top panel at the right edge of the previous one: if t00 sits at
			' X 0 and is 120 wide, t01 joins at X 120.
			If My.Settings.N100F_ToolStripPanel_Visible Then
				N100F.TopToolStripPanel.Join(N100F.t00, New Point(0, 0))
				N100F.TopToolStripPanel.Join(N100F.t01, New Point(N100F.t00.Location.X + N100F.t00.Size.Width, 0))
				N100F.TopToolStripPanel.Join(N100F.t02, New Point(N100F.t01.Location.X + N100F.t01.Size.Width, 0))
				N100F.TopToolStripPanel.Join(N100F.t05, New Point(N100F.t02.Location.X + N100F.t02.Size.Width, 0))
				N100F.TopToolStripPanel.Join(N100F.t07, New Point(N100F.t05.Location.X + N100F.t05.Size.Width, 0))
			Else
				' When toolbars are hidden they are re-parented to the form itself, which takes
				' them out of the top panel.
				N100F.t00.Parent = N100F
				N100F.t01.Parent = N100F
				N100F.t02.Parent = N100F
				N100F.t05.Parent = N100F
				N100F.t07.Parent = N100F
			End If
			Dim m00 As System.Windows.Forms.ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m00"), System.Windows.Forms.ToolStripMenuItem)
			Dim tmi As System.Windows.Forms.ToolStripItem
			Dim s As String
			Dim i As Short
			' Name.Substring(3) drops the three-character strip prefix, so "m00m0002" becomes
			' "m0002"; an item name shorter than three characters would throw.
			For i = 0 To m00.DropDownItems.Count - 1
				tmi = m00.DropDownItems(i)
				s = tmi.Name.Substring(3)
				Select Case s
					Case "m0002", "m0003", _
						"m0004", "m0005", _
						"m0009", "m0010"
						tmi.Enabled = False
						tmi.Visible = True
					Case "m0006", "m0007"
						tmi.Enabled = False
						tmi.Visible = False
					Case Else
						tmi.Enabled = True
						tmi.Visible = True
				End Select
				tmi = Nothing
			Next
			Dim n As Short
			With N100F.t00
				' Toolbar t00 uses the same codes as menu m00 for disabling, but all of its items
				' stay visible, including m0006 and m0007.
				For n = 0 To .Items.Count - 1
					tmi = .Items(n)
					s = tmi.Name.Substring(3)
					Select Case s
						Case "m0002", "m0003", _
							"m0004", "m0005", _
							"m0009", "m0010"
							tmi.Enabled = False
						Case Else
							tmi.Enabled = True
					End Select
					tmi.Visible = True
					tmi = Nothing
				Next
			End With
			Dim m01 As System.Windows.Forms.ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m01"), System.Windows.Forms.ToolStripMenuItem)
			' Disabling m01 itself blocks its whole dropdown, whatever the child items are set to
			' below.
			m01.Enabled = False
			Dim o As Object
			For n = 0 To m01.DropDownItems.Count - 1
				tmi = m01.DropDownItems(n)
				s = tmi.Name.Substring(3)
				Select Case s
					' String ranges compare text, not numbers: "m0105" falls within "m0100" To
					' "m0107", while "m0108" does not.
					Case "m0100" To "m0107"
						tmi.Enabled = False
						tmi.Visible = True
					Case "m0110" To "m0114"
						tmi.Enabled = False
						tmi.Visible = True
					' m0120 is enabled but hidden when intData is 0 or 1; for any other intData
					' its visibility is left as it was.
					Case "m0120"
						tmi.Enabled = True
						o = N100F.intData
						Select Case o
							Case 0
								tmi.Visible = False
							Case 1
								tmi.Visible = False
						End Select
					Case "m0150", "m0160"
						tmi.Enabled = False
						tmi.Visible = False
					Case "m0190", "m0191"
						tmi.Enabled = False
						tmi.Visible = False
					Case Else
						tmi.Enabled = True
						tmi.Visible = True
				End Select
				tmi = Nothing
			Next
			With N100F.t01
				' The t01 toolbar as a whole is disabled, matching menu m01.
				.Enabled = False
				For n = 0 To .Items.Count - 1
					tmi = .Items(n)
					s = tmi.Name.Substring(3)
					Select Case s
						Case "m0100" To "m0107"
							tmi.Enabled = False
							tmi.Visible = True
						Case "m0110" To "m0114"
							tmi.Enabled = False
							tmi.Visible = True
						Case "m0120"
							tmi.Enabled = True
							o = N100F.intData
							Select Case o
								Case 0
									tmi.Visible = False
								Case 1
									tmi.Visible = False
							End Select
						Case "m0150", "m0160"
							tmi.Enabled = False
							tmi.Visible = False
						Case "m0190", "m0191"
							tmi.Enabled = False
							tmi.Visible = False
						Case Else
							tmi.Enabled = True
							tmi.Visible = True
					End Select
					tmi = Nothing
				Next
			End With
			Dim m02 As System.Windows.Forms.ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m02"), System.Windows.Forms.ToolStripMenuItem)
			For n = 0 To m02.DropDownItems.Count - 1
				tmi = m02.DropDownItems(n)
				s = tmi.Name.Substring(3)
				Select Case s
					' One Case can mix a single value with a range: "m0203" and anything from
					' "m0210" to "m0214" are shown but disabled.
					Case "m0203", "m0210" To "m0214"
						tmi.Enabled = False
						tmi.Visible = True
					Case "m0231" To "m0233"
						tmi.Enabled = False
						tmi.Visible = False
					Case "m0240"
						tmi.Enabled = True
						tmi.Visible = False
					Case "m0250" To "m0252"
						tmi.Enabled = True
						tmi.Visible = False
					Case Else
						tmi.Enabled = True
						tmi.Visible = True
				End Select
				tmi = Nothing
			Next
			' The m0210 strip hides and disables only m0220; all its other items are enabled and
			' shown.
			With N100F.m0210
				For n = 0 To .Items.Count - 1
					tmi = .Items(n)
					s = tmi.Name.Substring(3)
					Select Case s
						Case "m0220"
							tmi.Enabled = False
							tmi.Visible = False
						Case Else
							tmi.Enabled = True
							tmi.Visible = True
					End Select
					tmi = Nothing
				Next
			End With
			With N100F.t02
				For n = 0 To .Items.Count - 1
					tmi = .Items(n)
					s = tmi.Name.Substring(3)
					Select Case s
						Case "m0203", "m0210" To "m0214"
							tmi.Enabled = False
							tmi.Visible = True
						Case "m0240"
							tmi.Enabled = True
							tmi.Visible = False
						Case "m0250" To "m0252"
							tmi.Enabled = True
							tmi.Visible = False
						Case Else
							tmi.Enabled = True
							tmi.Visible = True
					End Select
					tmi = Nothing
				Next
			End With
			' On m04, m0400 to m0402 are disabled and every item is left visible.
			Dim m04 As System.Windows.Forms.ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m04"), System.Windows.Forms.ToolStripMenuItem)
			For n = 0 To m04.DropDownItems.Count - 1
				tmi = m04.DropDownItems(n)
				s = tmi.Name.Substring(3)
				Select Case s
					Case "m0400", "m0401", "m0402"
						tmi.Enabled = False
					Case Else
						tmi.Enabled = True
				End Select
				tmi.Visible = True
				tmi = Nothing
			Next
			Dim m05 As System.Windows.Forms.ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m05"), System.Windows.Forms.ToolStripMenuItem)
			For n = 0 To m05.DropDownItems.Count - 1
				tmi = m05.DropDownItems(n)
				s = tmi.Name.Substring(3)
				Select Case s
					Case "m0560"
						tmi.Enabled = True
					Case Else
						tmi.Enabled = True
				End Select
				tmi.Visible = True
				tmi = Nothing
			Next
			' Every m06 item is enabled; m0602 and m0603 are hidden only when intData is 0 or 1.
			Dim m06 As System.Windows.Forms.ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m06"), System.Windows.Forms.ToolStripMenuItem)
			For n = 0 To m06.DropDownItems.Count - 1
				tmi = m06.DropDownItems(n)
				tmi.Enabled = True
				s = tmi.Name.Substring(3)
				Select Case s
					Case "m0602", "m0603"
						o = N100F.intData
						Select Case o
							Case 0
								tmi.Visible = False
							Case 1
								tmi.Visible = False
						End Select
					Case Else
						tmi.Visible = True
				End Select
				tmi = Nothing
			Next
			' m0700 and m0707 are always hidden; m0706 is hidden only for intData 0 or 1.
			Dim m07 As System.Windows.Forms.ToolStripMenuItem = DirectCast(N100F.menuStrip.Items("m07"), System.Windows.Forms.ToolStripMenuItem)
			For n = 0 To m07.DropDownItems.Count - 1
				tmi = m07.DropDownItems(n)
				tmi.Enabled = True
				s = tmi.Name.Substring(3)
				Select Case s
					Case "m0700"
						tmi.Visible = False
					Case "m0706"
						o = N100F.intData
						Select Case o
							Case 0
								tmi.Visible = False
							Case 1
								tmi.Visible = False
						End Select
					Case "m0707"
						tmi.Visible = False
					Case Else
						tmi.Visible = True
				End Select
				tmi = Nothing
			Next
			' t07 is hidden here even if the toolbar setting made it visible above.
			Dim t07 As ToolStrip = N100F.t07
			t07.Visible = False
			' List bar items are cleared only while the list bar is shown; a hidden list bar keeps
			' its items.
			Select Case My.Settings.N100F_SSListBar_Visible
				Case False
				Case True
					With N100F.SSListBar.Items
						.Clear()
					End With
				Case Else
			End Select
		End If
	End Sub

	''' <summary>
	''' Reads tables t_2000, t_2010 … t_2060, where vch010 begins with a two-digit group (0 to 4)
	''' and a two-digit slot. It fills a group-by-slot grid and then adds one item per filled cell
	''' under m03 &gt; m0301, context menu p11 and context menu p12. Returns False at the first open
	''' failure or exception, and in that case no items are added.
	''' </summary>
	Function N100AbaMas(ByRef frm As Object) As Boolean
		Dim rs As New ADODB_Processing.Recordset
		Dim rsts(0) As ADODB.Recordset
		Dim stlAry(,) As String = New String(4, 0) {}
		Dim tno As Short
		Dim m2, Ub As Short
		Dim bnt, Idx As Short
		Dim smb As String
		Dim tmi As ToolStripMenuItem
		Dim smi As ToolStripMenuItem
		Dim tmiA As ToolStripMenuItem
		Dim tmiB As ToolStripMenuItem
		Dim tmiC As ToolStripMenuItem
		Dim tmiD As ToolStripMenuItem
		Dim tmiE As ToolStripMenuItem
		Dim smiA As ToolStripMenuItem
		Dim smiB As ToolStripMenuItem
		Dim smiC As ToolStripMenuItem
		Dim smiD As ToolStripMenuItem
		Dim smiE As ToolStripMenuItem
		Dim TMDadA As ToolStripMenuItem
		Dim TMDadB As ToolStripMenuItem
		Dim TMDadC As ToolStripMenuItem
		Dim TMDadD As ToolStripMenuItem
		Dim TMDadE As ToolStripMenuItem
		Dim ok As Boolean = True
		' tno goes up by 10 each pass, so seven tables are read, ending with t_2060.
		tno = 2000
		Do
			smb = "SELECT int001,vch010 FROM t_" _
				& VB6.Format(tno, "0000") _
				& " WHERE tin000 = 0" _
				& " AND int000 = 0" _
				& " ORDER BY int001"
			If rs.Open(My.Settings.ADODB_ConnectionClass, rsts(0), smb) Then
				Try
					If rs.MoveFirst(rsts(0)) Then
						Do Until rsts(0).EOF
							If Not IsDBNull(rsts(0).Fields("vch010").Value) Then
								' A vch010 value whose first four characters are not numeric makes
								' CShort throw, which the Catch below turns into a False result.
								m2 = CShort(Microsoft.VisualBasic.Left(rsts(0).Fields("vch010").Value, 2))
								Idx = CShort(Mid(rsts(0).Fields("vch010").Value, 3, 2))
								' Ub holds the largest slot seen so far; ReDim Preserve grows only
								' the last dimension, so the five group rows are kept.
								If Idx > Ub Then
									Ub = Idx
									ReDim Preserve stlAry(4, Ub)
								End If
								' Stores a two-digit table number, then int001 minus 1, then the
								' text after the first four characters. Example: tno 2030, int001
								' 5, vch010 "0203Abc" gives m2 2, Idx 3 and stlAry(2,3) =
								' "0304Abc". A later row with the same group and slot overwrites
								' the earlier one.
								stlAry(m2, Idx) = VB6.Format(tno Mod 1000 \ 10, "00") & VB6.Format((rsts(0).Fields("int001").Value - 1), "00") & Microsoft.VisualBasic.Mid(rsts(0).Fields("vch010").Value, 5)
							End If
							rsts(0).MoveNext()
						Loop
					End If
				Catch ex As Exception
					' A group above 4 overflows the first array dimension and also ends up here.
					Log(1, ex.Message, EventLogEntryType.Error)
					Return False
				Finally
					rs.Close(rsts(0))
				End Try
			Else
				Log(2, rs.Exception, EventLogEntryType.Warning)
				Return False
			End If
			tno += 10
		Loop Until tno > 2060
		With CType(frm.menuStrip.Items("m03"), ToolStripMenuItem)
			tmi = CType(.DropDownItems("m03m0301"), ToolStripMenuItem)
			tmiA = CType(tmi.DropDownItems("m03m0310"), ToolStripMenuItem)
			tmiB = CType(tmi.DropDownItems("m03m0311"), ToolStripMenuItem)
			tmiC = CType(tmi.DropDownItems("m03m0312"), ToolStripMenuItem)
			tmiD = CType(tmi.DropDownItems("m03m0313"), ToolStripMenuItem)
			tmiE = CType(tmi.DropDownItems("m03m0314"), ToolStripMenuItem)
		End With
		With DirectCast(frm.p11, ContextMenuStrip)
			smi = DirectCast(.Items("p11m0301"), ToolStripMenuItem)
			smiA = DirectCast(smi.DropDownItems("p11m0310"), ToolStripMenuItem)
			smiB = DirectCast(smi.DropDownItems("p11m0311"), ToolStripMenuItem)
			smiC = DirectCast(smi.DropDownItems("p11m0312"), ToolStripMenuItem)
			smiD = DirectCast(smi.DropDownItems("p11m0313"), ToolStripMenuItem)
			smiE = DirectCast(smi.DropDownItems("p11m0314"), ToolStripMenuItem)
		End With
		With DirectCast(frm.p12, ContextMenuStrip)
			TMDadA = DirectCast(.Items("p12m0310"), ToolStripMenuItem)
			TMDadB = DirectCast(.Items("p12m0311"), ToolStripMenuItem)
			TMDadC = DirectCast(.Items("p12m0312"), ToolStripMenuItem)
			TMDadD = DirectCast(.Items("p12m0313"), ToolStripMenuItem)
			TMDadE = DirectCast(.Items("p12m0314"), ToolStripMenuItem)
		End With
		' Items are added in group then slot order, not int001 order; Len of an unset cell is 0,
		' so empty cells add nothing.
		For m2 = 0 To 4
			For bnt = 0 To Ub
				If Len(stlAry(m2, bnt)) Then
					tmi = New ToolStripMenuItem
					' The first four characters of the cell become the name suffix, so the three
					' items for one cell differ only in their m03, p11 or p12 prefix.
					tmi.Name = "m03m03" & Microsoft.VisualBasic.Left(stlAry(m2, bnt), 4)
					tmi.Text = Mid(stlAry(m2, bnt), 5)
					Select Case m2
						Case 0
							Call tmiA.DropDownItems.Add(tmi)
						Case 1
							Call tmiB.DropDownItems.Add(tmi)
						Case 2
							Call tmiC.DropDownItems.Add(tmi)
						Case 3
							Call tmiD.DropDownItems.Add(tmi)
						Case 4
							Call tmiE.DropDownItems.Add(tmi)
					End Select
					' All three items share the form's ContextMenuStrip_Click handler. Nothing is
					' cleared first, so each call appends another full set of items.
					AddHandler tmi.Click, AddressOf frm.ContextMenuStrip_Click
					smi = New ToolStripMenuItem
					smi.Name = "p11m03" & Microsoft.VisualBasic.Left(stlAry(m2, bnt), 4)
					smi.Text = Mid(stlAry(m2, bnt), 5)
					Select Case m2
						Case 0
							Call smiA.DropDownItems.Add(smi)
						Case 1
							Call smiB.DropDownItems.Add(smi)
						Case 2
							Call smiC.DropDownItems.Add(smi)
						Case 3
							Call smiD.DropDownItems.Add(smi)
						Case 4
							Call smiE.DropDownItems.Add(smi)
					End Select
					AddHandler smi.Click, AddressOf frm.ContextMenuStrip_Click
					tmi = New ToolStripMenuItem
					tmi.Name = "p12m03" & Microsoft.VisualBasic.Left(stlAry(m2, bnt), 4)
					tmi.Text = Mid(stlAry(m2, bnt), 5)
					Select Case m2
						Case 0
							Call TMDadA.DropDownItems.Add(tmi)
						Case 1
							Call TMDadB.DropDownItems.Add(tmi)
						Case 2
							Call TMDadC.DropDownItems.Add(tmi)
						Case 3
							Call TMDadD.DropDownItems.Add(tmi)
						Case 4
							Call TMDadE.DropDownItems.Add(tmi)
					End Select
					AddHandler tmi.Click, AddressOf frm.ContextMenuStrip_Click
				End If
			Next
		Next
		Return ok
	End Function

	''' <summary>
	''' Mode 1 uses a fixed Thistle background and mode 2 uses the background from settings; any
	''' other value shows an error through ErM and leaves the status text empty.
	''' </summary>
	Sub N100Mode(ByRef frm As g2.N100F, ByRef intMode As Short)
		Dim mdi As MdiClient
		Dim strMode As String = ""
		Select Case intMode
			Case 1
				strMode = "社内ﾓｰﾄﾞ"
				frm.BackColor = Color.Thistle
			Case 2
				strMode = "NORTHWIND.WORKS"
				frm.BackColor = My.Settings.S100F_Color_Back
			Case Else
				Call ErM("予期しないセレクト条件　vlab2=" _
					& "のため Case Else が実行されました。  挿入番号[ 1][n100f][]", 0)
		End Select
		' The MDI client area paints its own background, so it is given the form's colour and
		' invalidated to repaint; GetMdiClient may return Nothing, in which case only the form
		' changes.
		mdi = GetMdiClient(frm)
		If Not mdi Is Nothing Then
			mdi.BackColor = frm.BackColor
			mdi.Invalidate()
		End If
		frm._StatusBar_Panel3.Text = strMode
	End Sub

	''' <summary>
	''' Switches the tool and data mode, then looks for lock rows held by this machine whose
	''' document is not already open. For each one it asks whether to resume (reopen in mode 2 or 3)
	''' or discard (delete the row). It finishes with N100Aba. A form whose Tag is non-empty is left
	''' untouched, and N100Aba is not called in that case.
	''' </summary>
	Sub N100Tool(ByRef frm As g2.N100F, ByRef intTool As Short, ByRef intData As Short)
		Dim rs As New ADODB_Processing.Recordset
		Dim cmd As New ADODB_Processing.Command
		Dim flopenI As Boolean
		Dim j As Short
		Dim bnt As Short
		Dim ary(1) As ADODB.Recordset
		Dim glngUID As Integer
		Dim openFrm As Object
		Dim smb, smbs As String
		Dim smd As String
		Dim smz As String
		Dim smn As String
		Dim smj As String
		smz = ""
		smn = ""
		smd = ""
		smj = ""
		smb = ""
		If Len(frm.Tag) Then Exit Sub
		' Exactly one check mark can be set: m0700 for tool 0, m0701 for tool 1 while intData is
		' 0, and m0705 for any tool when intData is 1.
		frm.m07m0700.Checked = intTool = 0 And intData = 0
		frm.m07m0701.Checked = intTool = 1 And intData = 0
		frm.m07m0705.Checked = intData = 1
		Select Case intData
			Case 0
				' Choose is 1-based, so intTool 0 picks the first word and intTool 1 the second.
				smj = Choose(intTool + 1, "入札", "工事") & "書類作成"
			Case 1
				smj = "ﾃﾝﾌﾟﾚｰﾄ 作成"
		End Select
		frm.t07m0710.Text = smj
		frm._StatusBar_Panel2.Text = smj
		Dim smA As Byte
		' intData 0 pairs form E000F with table t_0020 and base 10; intData 1 pairs O000F with
		' t_1010 and base 30. For example, tool 1 with data 0 queries tin000 = 11.
		Select Case intData
			Case 0
				smn = "E000F"
				smd = "t_0020"
				smA = 10
			Case 1
				smn = "O000F"
				smd = "t_1010"
				smA = 30
		End Select
		smz = "SELECT * FROM " & smd
		smz &= " WHERE tin000 = " & CStr(intTool + smA)
		smz &= " ORDER BY int000"
		If rs.Open(My.Settings.ADODB_ConnectionClass, ary(0), smz) Then
			Try
				If rs.MoveFirst(ary(0)) Then
					With ary(0)
						Do Until .EOF
							' Rows with no lock, or locked under another machine name, are skipped
							' and left untouched.
							If IsDBNull(.Fields("vchlock").Value) Then GoTo NextRecord
							If .Fields("vchlock").Value <> System.Environment.MachineName Then GoTo NextRecord
							glngUID = .Fields("int000").Value
							flopenI = False
							' Members are late-bound on each open form; a row whose document is
							' already open in a form with the same name, intTool and lngUID is not
							' offered again.
							For Each openFrm In My.Application.OpenForms
								If openFrm.Name = smn Then
									If openFrm.intTool = intTool And openFrm.lngUID = glngUID Then flopenI = True : Exit For
								End If
							Next
							If flopenI Then GoTo NextRecord
							Beep()
							Select Case intData
								Case 0
									If Not IsDBNull(.Fields("tin010").Value) Then
										bnt = .Fields("tin010").Value
									Else
										bnt = 0
									End If
									With My.Computer.Registry
										' The stored value "-" is treated the same as no value.
										smbs = .GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\" & "list", "vch010", Nothing)
									End With
									If smbs = "-" Then
										smbs = ""
									End If
									smb = ""
									If Len(smbs) Then
										' Tries tin000 = intTool + 20, then + 10, then + 0, and
										' stops at the first query that returns a row; if none
										' does, smb stays empty and the prompt shows no name.
										j = 20
										Do
											smz = SQL_SELECT_FROM("t_0036")
											smz &= " WHERE tin000 = " & CStr(intTool + j)
											smz &= " AND int000 = " & CStr(glngUID)
											smz &= " AND tin001 = 0"
											' Val returns 0 for text that does not start with a
											' number, so such a value looks up int001 = 0.
											smz &= " AND int001 = " & CStr(Val(smbs))
											If rs.Open(My.Settings.ADODB_ConnectionClass, ary(1), smz) Then
												Try
													If Not ary(1).EOF And Not ary(1).BOF Then
														smb = ary(1).Fields("vch010").Value
														Exit Do
													End If
												Catch ex As Exception
													Log(4, ex.Message, EventLogEntryType.Error)
												Finally
													rs.Close(ary(1))
												End Try
											Else
												Log(5, rs.Exception, EventLogEntryType.Warning)
											End If
											j += -10
										Loop While j >= 0
									End If
									' The answer is kept in My.Settings.Q000F_Action and then read
									' back by the Select below.
									My.Settings.Q000F_Action = MessageBox.Show(Choose(intTool + 1, "入札書類 ", "工事書類 ") & vbCr & vbCr & smb & vbCr & vbCr & "は前回異常終了しています。継続しますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
								Case 1
									My.Settings.Q000F_Action = MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄ" & vbCr & vbCr & .Fields("vch010").Value & vbCr & vbCr & "は前回異常終了しています。継続しますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
							End Select
							Select Case My.Settings.Q000F_Action
								Case vbYes
									' A Null or non-positive int001 reopens in mode 2; a positive
									' int001 reopens in mode 3.
									If IsDBNull(.Fields("int001").Value) Then
										Select Case intData
											Case 0
												Call E000Sho(2, intTool, glngUID, 0, 0, bnt)
											Case 1
												Call O000Sho(2, intTool, glngUID)
										End Select
									Else
										If .Fields("int001").Value > 0 Then
											Select Case intData
												Case 0
													Call E000Sho(3, intTool, glngUID, 0, 0, bnt)
												Case 1
													Call O000Sho(3, intTool, glngUID)
											End Select
										Else
											Select Case intData
												Case 0
													Call E000Sho(2, intTool, glngUID, 0, 0, bnt)
												Case 1
													Call O000Sho(2, intTool, glngUID)
											End Select
										End If
									End If
								Case vbNo
									' Answering No deletes the lock row for this tool and uid, so
									' it is not offered again next time.
									smz = "DELETE FROM " & smd
									smz &= " WHERE tin000 = " & CStr(intTool + smA)
									smz &= " AND int000 = " & glngUID.ToString
									cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
									cmd.CommandText = smz
									If cmd.Execute(My.Settings.ADODB_ConnectionClass) Then
									Else
										Log(1, cmd.Exception, EventLogEntryType.Warning)
									End If
							End Select
' Every skipped or handled row reaches this label, so the loop always moves to the next record.
NextRecord:
							.MoveNext()
						Loop
					End With
				End If
			Catch ex As Exception
				Log(2, ex.Message, EventLogEntryType.Error)
			Finally
				rs.Close(ary(0))
			End Try
		Else
			Log(3, rs.Exception, EventLogEntryType.Warning)
		End If
		' Runs even when the open failed or an exception was logged, so the menus are always
		' reset.
		Call N100Aba(frm)
	End Sub

	''' <summary>
	''' Placement is restored only on the first call, guarded by blnStart; the result is always
	''' True.
	''' </summary>
	Function N100Vis(ByRef frm As g2.N100F) As Boolean
		If Not frm.blnStart Then
			frm.blnStart = True
			' Saved size and location are used only for a Normal window; a maximized or minimized
			' state is applied directly.
			If My.Settings.N100F_WindowState = FormWindowState.Normal Then
				' If Screen_Check rejects the saved location, only the size is restored and the
				' window keeps its default position.
				If Screen_Check(My.Settings.N100F_Location.X, _
								My.Settings.N100F_Location.Y) Then
					frm.Location = My.Settings.N100F_Location
					frm.Size = My.Settings.N100F_Size
				Else
					frm.Size = My.Settings.N100F_Size
				End If
			End If
			frm.WindowState = My.Settings.N100F_WindowState
			Call N100Aba(frm)
		End If
		Return True
	End Function
End Module
