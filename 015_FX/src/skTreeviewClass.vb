''' <summary>
''' Builds a TreeView of folder nodes and fills a DataGridView from a DataTable whose rows link to
''' each other through column names given to the constructor. It also converts "dickey,fields"
''' string arrays into tree nodes and back, keeping per-node settings in Tag strings read and
''' written through DalviLin PrmGet/PrmSet. strDicMake reformats and compacts the array that
''' TreeViewMake then reads. DicDataMakeAll turns a tree into a dictionary of entries.
''' </summary>
Public Class skTreeviewClass
	''' <summary>
	''' These column-name fields are used by every DataTable query below; only the five-argument
	''' constructor sets them, and New() leaves them Nothing.
	''' </summary>
	Private m_OyaKey As String    '親キーフィールド名
	Private m_MyKey As String     '自キーフィールド名
	Private m_NameKey As String   '名称キーフィールド名
	Private m_OrderKey As String  '順序キーフィールド名
	Private m_KubunKey As String  '区分キーフィールド名
	Public Sub New()

	End Sub

	Public Sub New(ByVal OyaKey As String, ByVal MyKey As String, ByVal NameKey As String, ByVal OrderKey As String, ByVal KubunKey As String)
		m_OyaKey = OyaKey
		m_MyKey = MyKey
		m_NameKey = NameKey
		m_OrderKey = OrderKey
		m_KubunKey = KubunKey
	End Sub

	''' <summary>
	''' データセットをツリービューにセットする簡略版（データセットより）
	''' dtDataは、以下の形式を持っていなければならない。
	''' 種別（0ならツリービューノード_値1ならツリービューリーフ）、自Key、親Key、表示名、順序、ファイルデータ
	''' </summary>
	''' <param name="dt"></param>
	''' <param name="trv"></param>
	''' <param name="intOyaId"></param>
	''' <remarks></remarks>
	Public Sub DataToTreeview(ByVal dt As DataTable, ByRef trv As TreeView, ByVal intOyaId As Integer)
		' This shorthand fixes the node key column to "id" and the text column to "名称"; the tag
		' name is passed along but never used when filling.
		Dim dicPrm As New Dictionary(Of String, String)
		dicPrm.Add("key", "id")
		dicPrm.Add("text", "名称")
		dicPrm.Add("tag", "")
		DataToTreeview(dt, trv, intOyaId, dicPrm)
	End Sub

	''' <summary>
	''' データセットをツリービューにセットする。
	''' dtDataは、親Key + "・" + 順序、自Key、名称、種別をカラムとして持っていなければならない。
	''' </summary>
	''' <param name="dt"></param>
	''' <param name="trv"></param>
	''' <param name="intOyaId"></param>
	''' <remarks></remarks>
	Public Sub DataToTreeview(ByVal dt As DataTable, ByRef trv As TreeView, ByVal intOyaId As Integer, ByVal dicPrm As Dictionary(Of String, String))
		Dim ndx As TreeNode
		Dim strNodeKey As String = ""
		Dim strNodeText As String = ""
		Dim strNodeTag As String = ""

		If dicPrm.ContainsKey("key") Then
			strNodeKey = dicPrm("key").ToString()
		End If
		If dicPrm.ContainsKey("text") Then
			strNodeText = dicPrm("text").ToString()
		End If
		If dicPrm.ContainsKey("tag") Then
			strNodeTag = dicPrm("tag").ToString()
		End If

		' Only rows with a 区分 value of 0 become folder nodes, and only those whose parent key
		' equals intOyaId, in order-column order. For example, intOyaId 0 returns the top-level
		' folders.
		Dim rows = From row In dt Where row(m_OyaKey) = intOyaId And row(m_KubunKey) = 0 Order By row(m_OyaKey), row(m_OrderKey)
		For Each dr As DataRow In rows
			' The key column value becomes the node's Name. DataToGridAllSub later converts that
			' Name back to an Integer parent id.
			ndx = trv.Nodes.Add(dr(strNodeKey), dr(strNodeText), "folderclose", "FolderOpen_lightgreen")

			' The fill is depth-first: each folder's children are queried by that folder's own key
			' before the next sibling is added.
			DataToTreeviewSub(dt, trv, dr.Item(m_MyKey), ndx, strNodeKey, strNodeText, strNodeTag)
		Next
	End Sub

	''' <summary>
	''' データセットをツリービューにセットする。
	''' dtDataは、親Key + "・" + 順序、自Key、名称、種別をカラムとして持っていなければならない。
	''' </summary>
	''' <param name="dt"></param>
	''' <param name="trv"></param>
	''' <param name="intOyaId"></param>
	''' <remarks></remarks>
	Private Sub DataToTreeviewSub(ByVal dt As DataTable, ByRef trv As TreeView, ByVal intOyaId As Integer, ByRef nodx As TreeNode, ByVal strNodeKey As String, ByVal strNodeText As String, ByVal strNodeTag As String)
		Dim myNode As TreeNode
		' The recursion ends at a folder that no 区分 0 row names as its parent.
		Dim rows = From row In dt Where row(m_OyaKey) = intOyaId And row(m_KubunKey) = 0 Order By row(m_OyaKey), row(m_OrderKey)
		For Each dr As DataRow In rows
			myNode = nodx.Nodes.Add(dr(strNodeKey), dr(strNodeText), "folderclose", "FolderOpen_lightgreen")

			DataToTreeviewSub(dt, trv, dr(m_MyKey), myNode, strNodeKey, strNodeText, strNodeTag)
		Next
	End Sub

	''' <summary>
	''' No 区分 filter is applied here, so every kind of direct child row is shown. If none exist, the
	''' grid binds to an empty table.
	''' </summary>
	Public Sub DataToGrid(ByRef dt As DataTable, ByRef dgv As DataGridView, ByVal intOyaId As Integer)
		Dim dtdgv As New DataTable
		DataToGridDataSelect(dt, dgv, intOyaId, dtdgv)

		dgv.DataSource = dtdgv
	End Sub

	Public Sub DataToGridAll(ByRef dt As DataTable, ByRef dgv As DataGridView, ByVal trv As TreeView, ByVal intOyaId As Integer, ByVal dicPrm As Dictionary(Of String, String))
		Dim strNodeSeparateType As String = ""
		Dim strDatasetHyojiretu As String = ""
		Dim dtDgvAll As New DataTable
		' Clone copies only the schema, so the rows come solely from the separator rows and merges
		' below.
		dtDgvAll = dt.Clone


		For i As Integer = 0 To dtDgvAll.Rows.Count
			' Column 0 must accept DBNull because separator rows leave non-Integer, non-display
			' columns empty.
			dtDgvAll.Columns(0).AllowDBNull = True
		Next

		' A missing key only shows a message; processing continues with "".
		If dicPrm.ContainsKey("ノード区切タイプ") Then
			strNodeSeparateType = dicPrm("ノード区切タイプ").ToString()
		Else
			MessageBox.Show("ノード区切タイプ を　dicprmにセットしてください。")
		End If
		If dicPrm.ContainsKey("データセットの表示列名") Then
			strDatasetHyojiretu = dicPrm("データセットの表示列名").ToString()
		Else
			MessageBox.Show("データセットの表示列名 を　dicprmにセットしてください。")
		End If

		Dim nodX As TreeNode = trv.SelectedNode

		Dim intTitle As Integer = 0
		' intTitle is ByRef, so one counter runs across the whole recursion.
		DataToGridAllSub(dt, dtDgvAll, dgv, nodX, strNodeSeparateType, intTitle, strDatasetHyojiretu)

		dgv.DataSource = dtDgvAll
	End Sub

	Private Sub DataToGridAllSub(ByRef dt As DataTable, ByRef dtDgvAll As DataTable, ByRef dgv As DataGridView, ByRef nodx As TreeNode, ByVal strSeparateType As String, ByRef intTitle As Integer, ByVal strHyojiretu As String)
		' The Name is implicitly converted to Integer; it holds the key column value set by
		' DataToTreeview.
		Dim intParentId As Integer = nodx.Name
		Dim dtDgv As New DataTable
		Dim dtrow As DataRow = dtDgvAll.NewRow
		' dtDgv is replaced only when direct child rows exist; otherwise it stays empty.
		DataToGridDataSelect(dt, dgv, intParentId, dtDgv)
		Dim currentCol As DataColumn
		Dim colType1 = GetType(Integer)
		Dim colType2 = GetType(String)
		' A node with no direct rows adds nothing itself, but its child nodes are still visited
		' below.
		If dtDgv.Rows.Count > 0 Then
			' A separator row precedes each node's rows unless the type is "なし" or empty.
			If strSeparateType <> "なし" AndAlso strSeparateType <> "" Then
				For i As Integer = 0 To dt.Columns.Count - 1
					currentCol = dt.Columns.Item(i)

					If currentCol.ColumnName = strHyojiretu Then
						Select Case strSeparateType
							Case "ノード名"
								dtrow(i) = "---->" & nodx.Text
							Case "ノードフルパス"
								dtrow(i) = "---->" & nodx.FullPath
							Case Else
								Stop
						End Select
					Else
						If currentCol.DataType Is colType1 Then
							' Worked example: with intTitle at 0, 1 and 2, the first three
							' separator rows get 0, -1 and -2 in every Integer column.
							dtrow(i) = intTitle * -1   'マイナスにすることにより、キータイトル間隔をストックさせている。そして、キーはマイナス値の行番号に-1　掛けしたもの。（シーケンスコントロールの逆行番号の逆) 
						End If
					End If
				Next
				intTitle += 1
				dtDgvAll.Rows.Add(dtrow)
			End If
			' The node's own rows are appended right after its separator row.
			dtDgvAll.Merge(dtDgv)
		End If

		Dim dr As TreeNode

		' Child nodes are visited in tree order, so the grid lists the subtree depth-first.
		For Each dr In nodx.Nodes
			DataToGridAllSub(dt, dtDgvAll, dgv, dr, strSeparateType, intTitle, strHyojiretu)
		Next

	End Sub

	Private Sub DataToGridDataSelect(ByRef dt As DataTable, ByRef dgv As DataGridView, ByVal intOyaId As Integer, ByRef dtDgv As DataTable)
		Dim rows = From row In dt Where row(m_OyaKey) = intOyaId Order By row(m_OyaKey), row(m_OrderKey)

		' CopyToDataTable throws on an empty sequence, so this guard is needed.
		If rows.Count > 0 Then
			dtDgv = rows.CopyToDataTable()
		End If

	End Sub


	''' <summary>
	'''オールデータ表示保存用ディクショナリーフォーマットデータの作成
	'''</summary>
	Public Shared Sub DicDataMakeAll(ByVal nodX As TreeNode, ByRef blnCheck As Boolean, ByVal dicTree As Dictionary(Of String, String), ByRef dic As Dictionary(Of String, String))
		' bln stays True only while every child subtree reports checked.
		Dim bln As Boolean = True
		Dim nods As TreeNodeCollection = nodX.Nodes
		Dim nod As TreeNode
		Dim stralyEA() As String
		Dim strFullpath As String = nodX.FullPath
		Dim strDat As String = ""
		For Each nod In nods
			' The last segment is correct only when the TreeView's PathSeparator is "/" (the
			' default is a backslash).
			stralyEA = Split(nod.FullPath, "/")
			If strDat <> "" Then
				strDat = strDat + ","
			End If
			' Each child adds "segment:text:parentFullPath", comma-joined. For example, children A
			' and B under データ give "A:A:データ,B:B:データ".
			strDat = strDat + stralyEA(UBound(stralyEA))
			strDat = strDat + ":" & nod.Text
			strDat = strDat + ":" & strFullpath
			' Recursing first adds descendant entries to dic before this node's entry, and
			' blnCheck comes back as that whole subtree's checked state.
			If nod.Nodes.Count > 0 Then
				DicDataMakeAll(nod, blnCheck, dicTree, dic)
			Else
				blnCheck = nod.Checked
			End If
			If blnCheck = False Then
				bln = False
			End If
		Next
		' A node becomes checked only if all its children are; a node with no children keeps True.
		blnCheck = bln
		nodX.Checked = blnCheck
		' A repeated full path makes Dictionary.Add throw.
		dic.Add(strFullpath, strDat)
	End Sub

	''' <summary>
	''' 新規操作使い捨てDictionaryインスタンス専用
	''' </summary>
	''' <param name="dicTree"></param>
	''' <param name="strDic"></param>
	''' <remarks></remarks>
	Public Shared Sub DicTreeMake(ByRef dicTree As Dictionary(Of String, String), ByVal strDic() As String)
		Dim strLine() As String
		dicTree.Clear()
		For i As Integer = 0 To UBound(strDic)
			strLine = Split(strDic(i), ",")
			' Lines without a comma are skipped, and only the first two fields are kept; a
			' repeated key makes Add throw.
			If strLine.Count > 1 Then
				dicTree.Add(strLine(0), strLine(1))
			End If
		Next
	End Sub

	''' <summary>
	''' スケジュールデータより配表配列を作成する。（オールデータ表示のために作成された。）
	''' </summary>
	''' <param name="treeview1"></param>
	''' <param name="strdic"></param>
	''' <param name="strDatatype"></param>
	Public Shared Sub TreeViewMake(ByVal treeview1 As TreeView, ByVal strdic() As String, ByVal strDatatype As String)
		Dim nodx As TreeNode
		Dim ndxOy As TreeNode
		Dim strLINE() As String
		Dim strDatA() As String
		Dim strKEY As String
		Dim strKEYtext As String
		Dim strKomokuMei As String
		Dim strKeyEA() As String
		Dim blnCheck As Boolean
		Dim strDickey As String
		Dim strFullPath As String
		Dim strOldParentPath As String = ""

		' The first element must have at least three colon-separated fields, or this indexing
		' throws.
		strDatA = Split(strdic(0), ":")
		strKomokuMei = strDatA(2)
		strKEYtext = strDatA(1)

		Dim imglst As New ImageList
		Dim skImage As New FenleTra.Common.SkImage.SkImage
		skImage.GetImage_TreeView(imglst)
		treeview1.ImageList = imglst

		' Every imported item hangs under this root with key "xml"; its Tag carries the datatype
		' setting.
		nodx = treeview1.Nodes.Add("xml", "データ", "folderclose", "FolderOpen_lightgreen")

		Dim skDic As New FenleTra.Common.ObraNex.DalviLin
		Dim dicTagData As New Dictionary(Of String, String)
		dicTagData.Add("datatype", strDatatype)
		nodx.Tag = skDic.PrmSet(nodx.Tag, dicTagData)

		ndxOy = nodx  '親Nodeを一時保存
		strOldParentPath = ""

		For i As Integer = 0 To strdic.Count - 1

			' A blank entry ends the import; strDicMake blanks the unused tail for this reason.
			If Trim(strdic(i)) = "" Then
				Exit For
			End If

			' The expected shape matches strDicMake's output:
			' "dickey,item:item:parentPath:params".
			strLINE = Split(strdic(i), ",")
			strKEY = strLINE(1)
			strDickey = strLINE(0)
			strDatA = Split(strKEY, ":")

			'TreeView表示用パス変換
			If InStr(strDatA(2), "/") = 0 Then
				' Example: parent path "データ/A" and item "x" give ["データ","A","x"].
				strKeyEA = Split((strDatA(2) & "/" & strDatA(0)), "/")
			Else
				strKeyEA = Split((strDatA(2) & "/" & strDatA(0)), "/")
			End If

			strKEYtext = strDatA(1)
			' The checked state comes from the params field's "check" value.
			blnCheck = PrmGet(strDatA(3), "check").Trim() = "True"


			strFullPath = strKeyEA(0)
			For j As Integer = 1 To strKeyEA.Count - 1
				strFullPath = strFullPath & "/" & strKeyEA(j)
			Next

			' On a new path, ParentNodeMake walks from the root and creates any missing folders.
			' When the path repeats the previous one, a leaf is added under the current node.
			If strFullPath <> strOldParentPath Then
				'新規
				If Split(strFullPath, "/").Count > 1 Then
					'親があり
					nodx = ndxOy
					'ノード作成
					ParentNodeMake(nodx, strKeyEA, strKEYtext, strDatA, blnCheck, strDickey)
					' ParentNodeMake returns the item node through ByRef, so Parent moves back to
					' its folder.
					nodx = nodx.Parent
					strOldParentPath = strFullPath
				End If
			Else

				nodx = nodx.Nodes.Add(strKeyEA(strKeyEA.Count - 1), strKEYtext, "Photo", "PhotoSelected")
				' Example: text "x" with dickey "12" gives Name "x000012"; a non-numeric dickey
				' makes CInt throw.
				nodx.Name = strKEYtext & CInt(strDickey).ToString("000000")
				nodx.Tag = strDatA(3)
				nodx = nodx.Parent

			End If
		Next

	End Sub

	Public Shared Sub ParentNodeMake(ByRef NodX As TreeNode, ByRef strkeyAray() As String, ByVal strtext As String, ByVal strValueAray() As String, ByVal blnChecked As Boolean, ByVal strDickey As String)
		Dim strkey As String
		' Index 0 is skipped because it names the root node the walk starts from.
		If strkeyAray.Count >= 2 Then
			For i As Integer = 1 To strkeyAray.Count - 1
				strkey = strkeyAray(i)

				' Nodes(key) looks up by Name; a missing folder is created with Tag "check=false".
				If NodX.Nodes(strkey) Is Nothing Then
					NodX = NodX.Nodes.Add(strkey, strkey, "folderclose", "FolderOpen_lightgreen")
					NodX.Tag = "check=false"
				Else
					NodX = NodX.Nodes(strkey)
				End If
			Next

			' The last node reached becomes the item: its text, name, tag and photo images
			' overwrite the folder defaults.
			NodX.Text = strtext
			NodX.Name = strtext & CInt(strDickey).ToString("000000")
			NodX.Tag = strValueAray(3)
			NodX.ImageKey = "Photo"
			NodX.SelectedImageKey = "PhotoSelected"

		End If
	End Sub

	Public Shared Sub strDicMake(ByRef strDic() As String)
		Dim skStr As New FenleTra.Common.ObraNex.DalviLin
		Dim skFile As New FenleTra.Common.SkFile.SkFile
		Dim strDicheader As String = ""
		Dim strLINE() As String
		Dim strDatA() As String
		Dim strPath As String
		Dim strKEYkomokumei As String
		Dim stralyPath() As String
		Dim strCALPath As String
		Dim strDickey As String = CStr(0)
		Dim dicPrm As New Dictionary(Of String, String)


		' Non-blank entries are rewritten toward the front of the array, so the write index
		' strDickey trails the read index after any blank.
		For index = 0 To strDic.Count - 1
			If Trim(strDic(index)) <> "" Then
				strLINE = Split(strDic(index), ",")
				strDatA = Split(strLINE(1), ":")       '項目名:全角項目名:対比/項目名の対比パスを分離

				'項目名:全角項目名:対比/項目名　を作成
				strPath = ""          'キー作成
				'ノードパス作成
				stralyPath = Split(strDatA(0), "/")
				' Example: "a/b/c" gives parent path "a/b" and item "c"; a single segment "c"
				' gives "c" for both.
				strPath = stralyPath(0)
				For j As Integer = 1 To stralyPath.Count - 2
					strPath = strPath & "/" & stralyPath(j)
				Next

				dicPrm.Clear()
				' A "filepath" setting equal to the first field is added only when FileName_Cal is
				' non-empty.
				If PrmGet(strDatA(1), "FileName_Cal") <> "" Then
					dicPrm.Add("filepath", strLINE(0))
				End If
				strDatA(1) = skStr.PrmSet(strDatA(1), dicPrm)
				strDic(strDickey) = strLINE(0) & "," & stralyPath(stralyPath.Count - 1) & ":" & stralyPath(stralyPath.Count - 1) & ":" & strPath & ":" & strDatA(1)
				' The String is converted numerically, so "0" becomes "1".
				strDickey += 1
			End If
		Next

		' Clearing the leftover tail leaves a blank entry at which TreeViewMake stops.
		For i As Integer = strDickey To strDic.Count - 1
			strDic(i) = ""
		Next

	End Sub

	''' <summary>
	'''treeviewオープン
	'''</summary>
	Public Shared Sub nodeExpand(ByVal nodx As TreeNode)
		' Only ancestors are expanded, which makes nodx visible; nodx itself is left as is.
		Do While nodx.Parent IsNot Nothing
			nodx = nodx.Parent
			nodx.Expand()
		Loop
	End Sub

	Public Shared Function NodePrmGet(ByVal nodX As TreeNode, ByVal strPrmKey As String)
		Return PrmGet(nodX.Tag, strPrmKey)
	End Function

	Public Shared Function NodePrmSet(ByVal nodX As TreeNode, ByVal dicFlag As Dictionary(Of String, String))
		Dim skStr As New FenleTra.Common.ObraNex.DalviLin
		Dim strTextNew As String
		If dicFlag.ContainsKey("textnew") Then
			strTextNew = dicFlag("textnew")
		End If
		' The updated string is returned, not stored, so the caller must assign it back to Tag.
		Return skStr.PrmSet(nodX.Tag, dicFlag)
	End Function

	Public Shared Function PrmGet(ByVal strMoijiretu As String, ByVal strPrmKey As String) As String
		' ";" is passed as the separator between settings.
		Return New FenleTra.Common.ObraNex.DalviLin().PrmGet(strMoijiretu, strPrmKey, ";")
	End Function

	''' <summary>
	''' Example: "a/b/c" gives "a/b", while a path without "/" is returned unchanged.
	''' </summary>
	Public Shared Function PearentPath(ByVal strFullPath) As String
		Dim stralyPath() As String
		Dim strPath As String = ""
		stralyPath = Split(strFullPath, "/")
		strPath = stralyPath(0)
		For j As Integer = 1 To UBound(stralyPath) - 1
			strPath = strPath & "/" & stralyPath(j)
		Next
		Return strPath
	End Function

End Class
