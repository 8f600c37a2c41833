' Implements a selection window with a tree and two list views, and keeps the window's layout
' separately for each launching tool. Load restores the window placement, the splitter distances,
' and the width and display order of each list's columns from XML settings keyed by intTool.
' FormClosed writes the same values back and saves them. Shown looks up a row in s_0009 for this
' machine, preselects the matching tree node, and only then sets blnShown. The tree and tab
' handlers check blnShown, so start-up events skip their T100TreGak call. Load presets intCancel
' to -1, and only the OK button sets it to 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Xml
Friend Class T100F
	Inherits System.Windows.Forms.Form
	'=========================================================================================
	'   機能：ツリー選択画面
	'=========================================================================================
	
	'-----------------------------------------------------------------------------------------
	' 共有宣言をします
	'-----------------------------------------------------------------------------------------
	
	Public intCancel As Short      ''キャンセルの判定
	Public intChange As Short      ''項目選択クリア
	
	''' <summary>
	''' Declared as Object, so any member called on it is resolved at run time under Option Strict
	''' Off.
	''' </summary>
	Public frm As Object        '呼び出し元フォーム
	''' <summary>
	''' Chooses which settings section is read and written, because the value is appended to the
	''' element name: intTool 2 uses ListView-2. It must be set before Load runs, since Load reads
	''' it.
	''' </summary>
	Public intTool As Short        '起動アプリケーション（1:文章２～ 2:顧客商品管理 3:前受金出納メモ)
	''' <summary>
	''' Set on a right mouse press to the index of the pressed list view, 0 or 1, because both lists
	''' share one context menu.
	''' </summary>
	Public intInd As Short         ''コンテキストメニュー
	
	''登録用
	Public lngNID As Integer        ''名称ＩＤ
	Public lng013 As Integer        ''商品ID
	
	''' <summary>
	''' Stays False through Load and through the tree preselection in Shown. AfterSelect and the tab
	''' handler skip their tracking calls until it is True.
	''' </summary>
	Public blnShown As Boolean      ''初期処理用（処理済:true 未:false)
	
	''' <summary>
	''' Last mouse-press position inside a list view, in that control's client coordinates.
	''' DoubleClick uses it to find the item under the cursor.
	''' </summary>
	Dim sngListViewX As Single  ''マウスX
	Dim sngListViewY As Single  ''マウスY
	
	
	Public Property t_0012_int002_Count As Integer
	Public Property t_1012_int001_Count As Integer
	Public Property t_0012_int013_Count As Integer
	Public Property t_1012_int013_Count As Integer
	
	
	'=================================================================
	'   機能：項目の選択一覧　メニュー作成
	'=================================================================
	Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
		
		''共通関数でメニュー作成
        Call T100B.T100Mnu(Me, mn0, mn1, mn2, mn3, mn4)
		
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' コマンドボタン押下
	'-----------------------------------------------------------------------------------------
	Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
		' Command_Renamed is a control array, and GetIndex maps the clicked button to its index.
		Dim Index As Short = Command_Renamed.GetIndex(eventSender)
		Select Case Index
			Case 0 ''ok
				intCancel = 0
				Me.Close()
			Case 1 ''キャンセル
				intCancel = -1
				Me.Close()
			' Buttons 2 to 5 pass 0 to 3 to T100Mei. For example, button 4 passes 2, the same
			' value a double-click on list 1 uses.
			Case 2, 3, 4, 5
				Call T100Mei(Me, Index - 2)
		End Select
		
	End Sub
	
	'=========================================================================================
	'   機能：ロード処理
	'=========================================================================================
	Private Sub T100F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		'-----------------------------------------------------------------------------------------
		' フォームサイズ・位置
		'-----------------------------------------------------------------------------------------
		If My.Settings.T100F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
			' Saved location and size are applied only when the saved state is Normal, a location
			' is stored, and Screen_Check returns True for its X and Y. Otherwise the designer
			' position and size stay.
			If My.Settings.T100F_Location <> Nothing Then
				If Screen_Check(My.Settings.T100F_Location.X, My.Settings.T100F_Location.Y) Then
					Me.Location = My.Settings.T100F_Location
					Me.Size = My.Settings.T100F_Size
				End If
			End If
		End If
		' The saved window state is applied whether or not the bounds were restored, so a form
		' closed maximized reopens maximized.
		Me.WindowState = My.Settings.T100F_WindowState

		'///////////////////////////////////////////////////////////////////////////////////////
		' ListView 読み込み
		'///////////////////////////////////////////////////////////////////////////////////////

		'-----------------------------------------------------------------------------------------
		' 通常
		'-----------------------------------------------------------------------------------------
		Dim O000F_ListView_Columns As System.Xml.XmlDocument = My.Settings.O000F_ListView_Columns
		' Expected shape: root O000F, then ListView-<intTool>, then ListView, which holds WidthN
		' and DisplayIndexN elements for column N of list 1. A missing document leaves the
		' designer column layout.
		If Not IsNothing(O000F_ListView_Columns) Then
			' Looping over the document's children passes over the XML declaration, whose name is
			' xml. Each Exit For stops at the first matching element on its level.
			For Each XmlNode1 As System.Xml.XmlNode In O000F_ListView_Columns.ChildNodes
				If XmlNode1.Name = "O000F" Then

					For Each XmlNode2 As System.Xml.XmlNode In XmlNode1.ChildNodes
						If XmlNode2.Name = "ListView-" & intTool.ToString Then
							For Each XmlNode3 As System.Xml.XmlNode In XmlNode2.ChildNodes
								If XmlNode3.Name = "ListView" Then
									For Each XmlNode4 As System.Xml.XmlNode In XmlNode3.ChildNodes
										Dim Num As Integer
										' The first letter picks the property, and the rest of the
										' name is the column number. Width3 gives Substring(5) =
										' 3, and DisplayIndex3 gives Substring(12) = 3, converted
										' to Integer implicitly because Option Strict is Off. A
										' number beyond the current column count makes
										' Columns.Item throw.
										Select Case XmlNode4.Name.Substring(0, 1)
											Case "W"
												Num = XmlNode4.Name.Substring(5)
												Me.ListView.Item(1).Columns.Item(Num).Width = CInt(XmlNode4.InnerText)
											Case "D"
												Num = XmlNode4.Name.Substring(12)
												Me.ListView.Item(1).Columns.Item(Num).DisplayIndex = CInt(XmlNode4.InnerText)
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

		' Same restoration for list 0, stored under a T100F root in its own setting.
		Dim T100F_ListView_Columns As System.Xml.XmlDocument = My.Settings.T100F_ListView_Columns
		If Not IsNothing(T100F_ListView_Columns) Then
			For Each XmlNode1 As System.Xml.XmlNode In T100F_ListView_Columns.ChildNodes
				If XmlNode1.Name = "T100F" Then

					For Each XmlNode2 As System.Xml.XmlNode In XmlNode1.ChildNodes
						If XmlNode2.Name = "ListView-" & intTool.ToString Then
							For Each XmlNode3 As System.Xml.XmlNode In XmlNode2.ChildNodes
								If XmlNode3.Name = "ListView" Then
									For Each XmlNode4 As System.Xml.XmlNode In XmlNode3.ChildNodes
										Dim Num As Integer
										Select Case XmlNode4.Name.Substring(0, 1)
											Case "W"
												Num = XmlNode4.Name.Substring(5)
												Me.ListView.Item(0).Columns.Item(Num).Width = CInt(XmlNode4.InnerText)
											Case "D"
												Num = XmlNode4.Name.Substring(12)
												Me.ListView.Item(0).Columns.Item(Num).DisplayIndex = CInt(XmlNode4.InnerText)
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

		' Splitter positions are restored after the columns, and FormClosed saves both back.
		Me.SplitContainer1.SplitterDistance = My.Settings.T100F_SplitContainer1_SplitterDistance
		Me.SplitContainer2.SplitterDistance = My.Settings.T100F_SplitContainer2_SplitterDistance

		' Preset to cancel, so any close other than the OK button leaves -1.
		intCancel = -1

		''項目選択クリア 0:クリア前 -1:クリア後
		intChange = 0

		' Both lists share one context menu, and MouseDown records which list and form opened it.
		Me.ListView.Item(0).ContextMenuStrip = N100F.p02
		Me.ListView.Item(1).ContextMenuStrip = N100F.p02

	End Sub
	
	'=========================================================================================
	'   機能：終了処理
	'=========================================================================================
	Private Sub T100F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

		' T100Fun decides whether the close goes ahead. A True result cancels it and keeps the
		' form open.
		Cancel = T100Fun(Me)

		eventArgs.Cancel = Cancel
	End Sub

    Private Sub T100F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		
		'-----------------------------------------------------------------------------------------
		' フォームサイズ・位置
		'-----------------------------------------------------------------------------------------
		If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
			My.Settings.T100F_Location = Me.Location
			My.Settings.T100F_Size = Me.Size
		End If
		My.Settings.T100F_WindowState = Me.WindowState
		
		' Seech records whether an existing ListView-<intTool>/ListView section was found and
		' updated. It is reset before the second document is processed.
		Dim Seech As Boolean

		'///////////////////////////////////////////////////////////////////////////////////////
		' ListView 書込み
		'///////////////////////////////////////////////////////////////////////////////////////

		'-----------------------------------------------------------------------------------------
		' 通常
		'-----------------------------------------------------------------------------------------
		Dim O000F_ListView_Columns As System.Xml.XmlDocument = My.Settings.O000F_ListView_Columns
		' With no stored layout yet, this builds a new document with a declaration, an O000F root
		' and one section for the current intTool. It writes Width and DisplayIndex for every
		' column of list 1.
		If IsNothing(O000F_ListView_Columns) Then
			Dim xmldoc As New System.Xml.XmlDocument()
			Dim node As System.Xml.XmlNode
			Dim elem1 As System.Xml.XmlElement
			Dim elem2 As System.Xml.XmlElement
			Dim elem3 As System.Xml.XmlElement

			' 　新規ノード・要素の作成 
			Dim xmldecl As XmlDeclaration = xmldoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
			xmldoc.AppendChild(xmldecl)

			node = xmldoc.CreateElement("O000F")
			xmldoc.AppendChild(node)

			elem1 = xmldoc.CreateElement("ListView-" & intTool.ToString)
			node.AppendChild(elem1)

			elem2 = xmldoc.CreateElement("ListView")
			elem1.AppendChild(elem2)

			For Each ColumnHeader1 As System.Windows.Forms.ColumnHeader In Me.ListView.Item(1).Columns
				' Element names carry the column index. For example, column 2 with width 120
				' becomes <Width2>120</Width2>, plus a DisplayIndex2 element, which matches the
				' Substring offsets that Load uses.
				elem3 = xmldoc.CreateElement("Width" & ColumnHeader1.Index)
				elem2.AppendChild(elem3)
				elem3.InnerText = ColumnHeader1.Width.ToString

				elem3 = xmldoc.CreateElement("DisplayIndex" & ColumnHeader1.Index)
				elem2.AppendChild(elem3)
				elem3.InnerText = ColumnHeader1.DisplayIndex.ToString
			Next

			My.Settings.O000F_ListView_Columns = xmldoc
		Else
			' For an existing document, the text of each stored WidthN or DisplayIndexN node is
			' rewritten in place from the current column values.
			For Each XmlNode1 As System.Xml.XmlNode In O000F_ListView_Columns.ChildNodes
				If XmlNode1.Name = "O000F" Then

					For Each XmlNode2 As System.Xml.XmlNode In XmlNode1.ChildNodes
						If XmlNode2.Name = "ListView-" & intTool.ToString Then
							For Each XmlNode3 As System.Xml.XmlNode In XmlNode2.ChildNodes
								If XmlNode3.Name = "ListView" Then
									For Each XmlNode4 As System.Xml.XmlNode In XmlNode3.ChildNodes
										Select Case XmlNode4.Name.Substring(0, 1)
											Case "W"
												Dim Num As Integer = XmlNode4.Name.Substring(5)
												XmlNode4.InnerText = Me.ListView.Item(1).Columns.Item(Num).Width.ToString
											Case "D"
												Dim Num As Integer = XmlNode4.Name.Substring(12)
												XmlNode4.InnerText = Me.ListView.Item(1).Columns.Item(Num).DisplayIndex.ToString
										End Select
									Next
									Seech = True
									Exit For
								End If
							Next
							Exit For
						End If
					Next
					Exit For
				End If
			Next

			' Node1
			If Seech = False Then
				Dim elem3 As System.Xml.XmlNode = O000F_ListView_Columns.DocumentElement

				Dim elem1 As System.Xml.XmlElement
				Dim elem2 As System.Xml.XmlElement
				Dim elem4 As System.Xml.XmlElement

				elem1 = O000F_ListView_Columns.CreateElement("ListView-" & intTool.ToString)
				elem3.AppendChild(elem1)

				elem2 = O000F_ListView_Columns.CreateElement("ListView")
				elem1.AppendChild(elem2)

				For Each ColumnHeader1 As System.Windows.Forms.ColumnHeader In Me.ListView.Item(1).Columns
					elem4 = O000F_ListView_Columns.CreateElement("Width" & ColumnHeader1.Index)
					elem2.AppendChild(elem4)
					elem4.InnerText = ColumnHeader1.Width.ToString

					elem4 = O000F_ListView_Columns.CreateElement("DisplayIndex" & ColumnHeader1.Index)
					elem2.AppendChild(elem4)
					elem4.InnerText = ColumnHeader1.DisplayIndex.ToString
				Next
			End If
		End If

		Seech = False

		Dim T100F_ListView_Columns As System.Xml.XmlDocument = My.Settings.T100F_ListView_Columns
		' The same create, update or append steps are repeated for list 0 under the T100F root.
		If IsNothing(T100F_ListView_Columns) Then
			Dim xmldoc As New System.Xml.XmlDocument()
			Dim node As System.Xml.XmlNode
			Dim elem1 As System.Xml.XmlElement
			Dim elem2 As System.Xml.XmlElement
			Dim elem3 As System.Xml.XmlElement

			' 　新規ノード・要素の作成 
			Dim xmldecl As XmlDeclaration = xmldoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
			xmldoc.AppendChild(xmldecl)

			node = xmldoc.CreateElement("T100F")
			xmldoc.AppendChild(node)

			elem1 = xmldoc.CreateElement("ListView-" & intTool.ToString)
			node.AppendChild(elem1)

			elem2 = xmldoc.CreateElement("ListView")
			elem1.AppendChild(elem2)

			For Each ColumnHeader1 As System.Windows.Forms.ColumnHeader In Me.ListView.Item(0).Columns
				elem3 = xmldoc.CreateElement("Width" & ColumnHeader1.Index)
				elem2.AppendChild(elem3)
				elem3.InnerText = ColumnHeader1.Width.ToString

				elem3 = xmldoc.CreateElement("DisplayIndex" & ColumnHeader1.Index)
				elem2.AppendChild(elem3)
				elem3.InnerText = ColumnHeader1.DisplayIndex.ToString
			Next

			My.Settings.T100F_ListView_Columns = xmldoc
		Else
			For Each XmlNode1 As System.Xml.XmlNode In T100F_ListView_Columns.ChildNodes
				If XmlNode1.Name = "T100F" Then

					For Each XmlNode2 As System.Xml.XmlNode In XmlNode1.ChildNodes
						If XmlNode2.Name = "ListView-" & intTool.ToString Then
							For Each XmlNode3 As System.Xml.XmlNode In XmlNode2.ChildNodes
								If XmlNode3.Name = "ListView" Then
									For Each XmlNode4 As System.Xml.XmlNode In XmlNode3.ChildNodes
										Select Case XmlNode4.Name.Substring(0, 1)
											Case "W"
												Dim Num As Integer = XmlNode4.Name.Substring(5)
												XmlNode4.InnerText = Me.ListView.Item(0).Columns.Item(Num).Width.ToString
											Case "D"
												Dim Num As Integer = XmlNode4.Name.Substring(12)
												XmlNode4.InnerText = Me.ListView.Item(0).Columns.Item(Num).DisplayIndex.ToString
										End Select
									Next
									Seech = True
									Exit For
								End If
							Next
							Exit For
						End If
					Next
					Exit For
				End If
			Next

			' Node1
			If Seech = False Then
				Dim elem3 As System.Xml.XmlNode = T100F_ListView_Columns.DocumentElement

				Dim elem1 As System.Xml.XmlElement
				Dim elem2 As System.Xml.XmlElement
				Dim elem4 As System.Xml.XmlElement

				elem1 = T100F_ListView_Columns.CreateElement("ListView-" & intTool.ToString)
				elem3.AppendChild(elem1)

				elem2 = T100F_ListView_Columns.CreateElement("ListView")
				elem1.AppendChild(elem2)

				For Each ColumnHeader1 As System.Windows.Forms.ColumnHeader In Me.ListView.Item(0).Columns
					elem4 = T100F_ListView_Columns.CreateElement("Width" & ColumnHeader1.Index)
					elem2.AppendChild(elem4)
					elem4.InnerText = ColumnHeader1.Width.ToString

					elem4 = T100F_ListView_Columns.CreateElement("DisplayIndex" & ColumnHeader1.Index)
					elem2.AppendChild(elem4)
					elem4.InnerText = ColumnHeader1.DisplayIndex.ToString
				Next
			End If
		End If

		' Splitter positions are stored last, and Save persists every setting changed above in one
		' write.
		My.Settings.T100F_SplitContainer1_SplitterDistance = Me.SplitContainer1.SplitterDistance
		My.Settings.T100F_SplitContainer2_SplitterDistance = Me.SplitContainer2.SplitterDistance

		My.Settings.Save()
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' ラベル編集
	'-----------------------------------------------------------------------------------------
    Private Sub ListView_BeforeLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles ListView.BeforeLabelEdit
        Dim Cancel As Boolean = eventArgs.CancelEdit
        Dim Index As Short = ListView.GetIndex(eventSender)

		' Label editing is always refused with a beep, so item text cannot be changed in either
		' list.
		Beep()
        Cancel = True
		
        eventArgs.CancelEdit = Cancel
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' ソート
	'-----------------------------------------------------------------------------------------
	Private Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListView.ColumnClick
		' The list view itself and the clicked column's index are passed on to
		' ListView_Column_Click. Columns is resolved at run time because eventSender is typed
		' Object.
		Call ListView_Column_Click(eventSender, eventSender.Columns(eventArgs.Column).Index)
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' ダブルクリックメニュー選択
	'-----------------------------------------------------------------------------------------
	Private Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListView.DoubleClick
		' A double-click uses the position stored by MouseDown, and nothing happens if no item
		' lies under it.
		Dim Index As Short = ListView.GetIndex(eventSender)

		Select Case Index
			Case 0
				Dim item As System.Windows.Forms.ListViewItem = ListView.Item(Index).GetItemAt(sngListViewX, sngListViewY)
				If Not item Is Nothing Then
					item.Selected = True
					' List 0 passes 0 and list 1 passes 2 to T100Mei, the same values as command
					' buttons 2 and 4.
					Call T100Mei(Me, 0)
				End If
			Case 1
				Dim item As System.Windows.Forms.ListViewItem = ListView.Item(Index).GetItemAt(sngListViewX, sngListViewY)
				If Not item Is Nothing Then
					item.Selected = True
					Call T100Mei(Me, 2)
				End If
		End Select
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' セル選択
	'-----------------------------------------------------------------------------------------
    Private Sub ListView_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView.ItemSelectionChanged
		Dim Index As Short = ListView.GetIndex(sender)

		Select Case Index
			Case 0
				' This reacts only while this form is the active form. It passes the selected tree
				' node's name and the item's name to T100LstGak. The event fires for deselection
				' as well as selection, and both reach the call.
				If System.Windows.Forms.Form.ActiveForm Is Me Then
					Call T100LstGak(Me, TreeView.Item(0).SelectedNode.Name, e.Item.Name)
				End If
		End Select
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' マウス押下
	'-----------------------------------------------------------------------------------------
    Private Sub ListView_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseDown
        ' The position is stored for any button. A right press also records the list index in
        ' intInd and assigns this form to N100F.actFrm before the shared context menu opens.
        Dim Index As Short = ListView.GetIndex(eventSender)
        sngListViewX = eventArgs.X
        sngListViewY = eventArgs.Y

		Select Case eventArgs.Button
			Case System.Windows.Forms.MouseButtons.Left
				
			Case System.Windows.Forms.MouseButtons.Right
				intInd = Index
                N100F.actFrm = Me
		End Select
		
	End Sub

    '-----------------------------------------------------------------------------------------
    ' マウス該押して
    '-----------------------------------------------------------------------------------------
    Private Sub ListView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseUp

        Select Case eventArgs.Button

            Case System.Windows.Forms.MouseButtons.Left

            Case System.Windows.Forms.MouseButtons.Right
                ' A right-button release resets the stored position to 0, 0 until the next press
                ' records a new one.
                sngListViewX = 0
                sngListViewY = 0
        End Select

    End Sub

	'-----------------------------------------------------------------------------------------
	' ノードラベル編集
	'-----------------------------------------------------------------------------------------
    Private Sub TreeView_BeforeLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.BeforeLabelEdit
        Dim Cancel As Boolean = eventArgs.CancelEdit
        Dim Index As Short = TreeView.GetIndex(eventSender)
		
        ' Node labels are read-only too, because every edit is cancelled with a beep.
        Beep()
        Cancel = True

        eventArgs.CancelEdit = Cancel
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' ノード閉じる後処理
	'-----------------------------------------------------------------------------------------
	Private Sub TreeView_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterCollapse
    Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
    Dim Index As Short = TreeView.GetIndex(eventSender)

    '正常動作中
    If Me.Visible = True Then

      ' While the form is visible, a collapse calls T100TreGak with the node name and 0. Expand
      ' passes 1 and select passes 2.
      Call T100TreGak(Me, Node.Name, 0)

    End If
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' ノードを開く後処理
	'-----------------------------------------------------------------------------------------
	Private Sub TreeView_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterExpand
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
        Dim Index As Short = TreeView.GetIndex(eventSender)

        ''正常動作中
        If Me.Visible = True Then
            Call T100TreGak(Me, Node.Name, 1)
        End If

        ' T100Tre runs on every expansion, even before the form is visible, unlike the T100TreGak
        ' call above.
        Call T100Tre(Me, 0, Node.Name)
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' ノード選択
	'-----------------------------------------------------------------------------------------
	Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
    Dim Node As System.Windows.Forms.TreeNode = e.Node
    Dim Index As Short = TreeView.GetIndex(sender)

    ''正常動作中
    If Me.Visible = True And blnShown = True Then
      Call T100TreGak(Me, Node.Name, 2)
    End If

    ' List 0 is cleared before T100Lst so that it holds only the newly selected node's items.
    ListView.Item(0).Items.Clear()

    Call T100Lst(Me, 0, Node.Name)
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' タブ選択
	'-----------------------------------------------------------------------------------------
	Private Sub VSIT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSIT.SelectedIndexChanged

        ''正常動作中
		If Me.Visible = True And blnShown = True Then
			' Tab changes are ignored until the form is visible and Shown has finished.
			Select Case sender.SelectedIndex
				Case 0		'項目選択
                    ' Tab 0 moves list 0 back under SplitContainer2.Panel2. If a node is selected,
                    ' it then calls T100Tre for that node and reloads list 0 the same way
                    ' AfterSelect does.
                    Me.ListView.Item(0).Parent = Me.SplitContainer2.Panel2
                    If Not Me.TreeView.Item(0).SelectedNode Is Nothing Then
                        Call T100Tre(Me, 0, Me.TreeView.Item(0).SelectedNode.Name)
                        Me.ListView.Item(0).Items.Clear()
                        Call T100Lst(Me, 0, Me.TreeView.Item(0).SelectedNode.Name)
                    End If
				Case 1		'項目検索
                    ' Tab 1 creates a G000F and hands it, with this form, to G000B.G000Sho. The
                    ' local reference is dropped afterwards.
                    Dim Form As New G000F
                    Call G000B.G000Sho(Form, Me)
                    Form = Nothing
			End Select
		End If
		
	End Sub
	
    Private Sub T100F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

		'-----------------------------------------------------------------------------------------
		' ツリー
		'-----------------------------------------------------------------------------------------
		Dim Rs As New ADODB_Processing.Recordset
		Dim rsN(2) As ADODB.Recordset

		Dim SQLstring As String

        ' Doubling each single quote in the machine name keeps the SQL literal intact: a name
        ' containing O'K becomes 'O''K'. The row must also have tin000 = 0 and int000 = -1.
        SQLstring = SQL_SELECT_FROM("s_0009") & _
              " WHERE vch000 = '" & Environment.MachineName.Replace("'", "''") & "'" & _
              " AND tin000 = 0" & _
              " AND int000 = -1"

        ' Rs.Open fills rsN(2), the only element of the array that is used, and returns True on
        ' success.
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rsN(2), SQLstring, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                ' BOF and EOF both False means the query returned at least one row, and only the
                ' first row is read.
                If rsN(2).BOF = False And rsN(2).EOF = False Then
                    ' The node key joins T with sin010 and int010 as text: sin010 2 and int010 15
                    ' give T215.
                    Dim DSelect As String = "T" & rsN(2).Fields("sin010").Value.ToString & rsN(2).Fields("int010").Value.ToString

                    Dim wNode As System.Windows.Forms.TreeNode = Nothing
                    ' T100TreSub is given the key twice plus the root nodes. A False result leaves
                    ' through Exit Try, and Finally still closes the recordset.
                    If T100TreSub(DSelect, DSelect, Me.TreeView.Item(0).Nodes, wNode) = False Then
                        Exit Try
                    End If

                    If IsNothing(wNode) = False Then
                        ' Setting SelectedNode raises AfterSelect, which loads list 0 while
                        ' blnShown is still False.
                        Me.TreeView.Item(0).SelectedNode = wNode
                    End If
                End If
            Catch ex As Exception
                ' Any exception is logged as an error and start-up continues.
                Call Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
            Finally
                Rs.Close(rsN(2))
            End Try
        Else
            ' On an open failure, the Rs.Exception text is logged as a warning and no node is
            ' preselected. blnShown is still set to True afterwards in every case.
            Call Log(2, Rs.Exception, System.Diagnostics.EventLogEntryType.Warning)
        End If

        ''画面表示終了
        blnShown = True

	End Sub
End Class
