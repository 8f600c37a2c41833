' Extends the C1 TrueDBGrid with VB6-style members and binds it to an XArrayDB whose DataTable
' becomes the grid's data source. The grid refuses two columns with the same DataField, so a
' duplicate is stored under a suffixed name while a dictionary keeps the field name the caller
' asked for. SetDataFieldSub, GetDataFieldSub and CheckDataField maintain that mapping, and the
' Array setter uses it when renaming table columns before binding. The other members translate VB6
' units, selection, header height and row height onto the grid, and skFont swaps in a new Font
' whenever one of its attributes changes.
Imports System.Windows.Forms

Namespace TrueDBGrid
	'==============================
	' True DBGridでのVB6.0のカスタマイズ機能を導入する計画
	'------------------------------
	Public Class SkC1TrueDBGrid
		Inherits C1.Win.C1TrueDBGrid.C1TrueDBGrid
		''' <summary>
		''' Set through Array; BookmarkToArryIndex reads its view and table to map grid rows back to
		''' table rows.
		''' </summary>
		Private _array As Controls.XArrayDBObject.XArrayDB = Nothing

		''' <summary>
		''' キーとなるColumnNum Valueがdatafield名
		''' </summary>
		Private _dicDataFieldName As Dictionary(Of Int32, String)
		''' <summary>
		''' ユーザーが指定したControlIndexの値（初期0、その後は使うたびインクリメント）
		''' </summary>
		Private _controlindex As Int32 = -1

		''' <summary>
		''' ヘッドのハイライト機能の準備
		''' </summary>
		Private _headfont As skFont
		''' <summary>
		''' ヘッダーの行数（VB6) Contorol.headlines
		''' </summary>
		Private _headlines As Single = 1.0F
		''' <summary>
		''' Grid view root の ColumnCaptionHeight
		''' </summary>
		Private _defaultHeaderhight As Integer = -1

		''' <summary>
		''' Header colour for sorted columns, read by SkC1DisplayColumn.HeadingStyle; Color.Empty
		''' means the header colour is left alone.
		''' </summary>
		Protected _SortedColumnBackColor As Color = Color.Empty

		''' <summary>
		''' VB6 SetDataFieldと同じ機能。
		''' </summary>
		''' <param name="indexCol"></param>
		''' <param name="strDataField"></param>
		''' <remarks></remarks>
		Friend Sub SetDataFieldSub(indexCol As Int32, strDataField As String)
			' The dictionary is created on first use, so GetDataFieldSub must allow it to be
			' Nothing.
			If _dicDataFieldName Is Nothing Then
				_dicDataFieldName = New Dictionary(Of Int32, String)
				_dicDataFieldName.Clear()
			End If
			' Indexes outside Columns are ignored without error.
			If indexCol >= 0 AndAlso indexCol < Columns.Count Then
				Dim newdatafield As String = String.Empty
				' A blank field clears both the mapping and the grid column's DataField, since
				' newdatafield stays empty.
				If String.IsNullOrWhiteSpace(strDataField) Then
					If _dicDataFieldName.ContainsKey(indexCol) Then
						_dicDataFieldName.Remove(indexCol)
					End If
				Else
					' When another column already uses the field, the requested name is remembered
					' and the grid column gets a unique one; for example, with column 0 bound to
					' "Code", setting column 2 to "Code" stores "Code_Sub2" in the grid while
					' GetDataFieldSub(2) still returns "Code".
					If CheckDataField(indexCol, strDataField) Then
						If _dicDataFieldName.ContainsKey(indexCol) Then
							_dicDataFieldName(indexCol) = strDataField
						Else
							_dicDataFieldName.Add(indexCol, strDataField)
						End If
						'c1TrueDBグリッドではFieldのユニーク制約がある。回避する為にカラムの複製をする。
						newdatafield = strDataField & "_Sub" & indexCol.ToString
					Else
						' A field no other column uses is written directly, and any old mapping
						' for this index is dropped.
						If _dicDataFieldName.ContainsKey(indexCol) Then
							_dicDataFieldName.Remove(indexCol)
						End If
						newdatafield = strDataField
					End If
				End If
				Columns(indexCol).DataField = newdatafield
			End If
		End Sub
		''' <summary>
		''' VB6 SetDataFieldと同じ機能。
		''' </summary>
		''' <param name="indexCol"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Friend Function GetDataFieldSub(indexCol As Int32) As String
			' Out-of-range indexes give an empty string; mapped indexes give the requested name
			' instead of the suffixed one.
			If indexCol < 0 OrElse indexCol >= Columns.Count Then
				Return ""
			Else
				If Not _dicDataFieldName Is Nothing AndAlso _dicDataFieldName.ContainsKey(indexCol) Then
					Return _dicDataFieldName(indexCol)
				Else
					Return Columns(indexCol).DataField
				End If
			End If
		End Function

		''' <summary>
		''' 重複する指定のデータフィールドをもったカラムが他に存在するならtrueを返す。
		''' </summary>
		''' <param name="indexCol"></param>
		''' <param name="NewDataField"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Friend Function CheckDataField(indexCol As Int32, NewDataField As String) As Boolean
			' Linear scan over all columns that skips the one being set, so a column never counts
			' as a duplicate of itself.
			For i As Int32 = 0 To Columns.Count - 1
				If Columns(i).DataField = NewDataField AndAlso i <> indexCol Then
					Return True
				End If
			Next
			Return False
		End Function

		Public Function ColumnsAdd(addcolumnindex As Int32) As C1.Win.C1TrueDBGrid.C1DataColumn
			Dim newColumn As C1.Win.C1TrueDBGrid.C1DataColumn = Nothing
			' Negative indexes throw; an index past the last column appends, and any other index
			' inserts there, shifting later columns right.
			If (addcolumnindex < 0) Then
				Throw New ArgumentOutOfRangeException("負の整数は無効な値です。")
			End If

			If (addcolumnindex > Columns.Count - 1) Then
				newColumn = New C1.Win.C1TrueDBGrid.C1DataColumn
				Columns.Add(newColumn)
			Else
				newColumn = New C1.Win.C1TrueDBGrid.C1DataColumn
				Columns.Insert(addcolumnindex, newColumn)
			End If
			Return newColumn
		End Function


		''' <summary>
		''' 実態はDataSource
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property Array As Controls.XArrayDBObject.XArrayDB
			Get
				Return _array
			End Get
			Set(value As Controls.XArrayDBObject.XArrayDB)
				' Stored first so the rest of the setter and BookmarkToArryIndex see the new
				' array; Nothing unbinds the grid.
				_array = value
				If value Is Nothing Then
					If Not Me.DataSource Is Nothing Then
						Me.DataSource = Nothing
					End If
				Else
					' Walks the table's columns by position, adding grid columns when the table is
					' wider, and renames each table column to its grid column's DataField so the
					' names match when the table is bound.
					Dim dt As System.Data.DataTable = _array.DataSource
					For i As Int32 = 0 To dt.Columns.Count - 1
						'データフィールド名対策
						If i >= Me.Columns.Count Then
							ColumnsAdd(i)
						End If
						' With no DataField but a caption, the caption names both the table column
						' and the grid field; with neither, the table column keeps its own name
						' and the grid field stays blank.
						If String.IsNullOrWhiteSpace(Me.Columns(i).DataField) Then
							'ISSUE-0035の対応でカラム名が決まらない場合 キャプションをカラム名として設定する
							If Not String.IsNullOrWhiteSpace(Me.Columns(i).Caption) Then
								dt.Columns(i).ColumnName = Me.Columns(i).Caption
								Me.Columns(i).DataField = Me.Columns(i).Caption
							End If
						Else
							'c1TrueDBグリッドでは同じFieldを指定出来ない。そこでカラムの複製を行っている。
							'重複するデータフィールド名の場合、配列の列名を付け直す。
							If CheckDataField(i, Me.Columns(i).DataField) Then
								' For a duplicated field, the grid column gets a unique suffixed
								' DataField and the table column takes that name.
								SetDataFieldSub(i, Me.Columns(i).DataField)
								dt.Columns(i).ColumnName = Me.Columns(i).DataField
							Else
								dt.Columns(i).ColumnName = Me.Columns(i).DataField
							End If
						End If
					Next
					' Binding happens only after every table column has its final name.
					Me.SetDataBinding(dt, "", True)
					If Not _array Is Nothing Then
						' The array's AllowSort is kept opposite to the grid's.
						_array.AllowSort = Not Me.AllowSort
					End If
				End If
			End Set
		End Property
		Public Function BookmarkToArryIndex() As Int32
			' Bookmark indexes the bound view; when an array with a view and a table is bound, the
			' same DataRow is located in the table, so after the view is sorted the two indexes
			' can differ. Negative bookmarks and an unbound grid return the bookmark unchanged.
			Dim indx As Int32 = Me.Bookmark
			If indx >= 0 AndAlso Not _array Is Nothing AndAlso Not _array.BindingDataView Is Nothing Then
				If Not _array.DataSource Is Nothing Then
					indx = _array.DataSource.Rows.IndexOf(_array.BindingDataView(Me.Bookmark).Row)
				End If
			End If
			Return indx

		End Function

		''' <summary>
		''' スプレッドシートの場合粒度のギミックが必須
		''' フォーム上にControlIndexがControlArrayと同一のグリッドが複数並んでももう一方を参照する。
		''' </summary>
		''' <value>The control index.</value>
		<System.ComponentModel.DefaultValue(GetType(Int32), "-1")>
		Public Property ControlIndex As Int32
			Get
				Return _controlindex
			End Get
			Set(value As Integer)
				_controlindex = value
			End Set
		End Property
		''' <summary>
		''' VB6.0状況再現
		''' </summary>
		''' <value>The head font.</value>
		Public ReadOnly Property HeadFont As skFont
			Get
				Return _headfont
			End Get
		End Property
		''' <summary>
		''' VB6.0 状況再現
		''' DataColumnIndexFromDisplayColumnIndex(Integer)
		''' </summary>
		''' <param name="indexDisplayColumn"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function GetDataColumnIndexFromDisplayColumnIndex(splitindex As Int32, indexDisplayColumn As Int32) As Object
			' An index outside the split's display columns returns -1; otherwise the display
			' column's data column is looked up in Columns, so a reordered display column maps
			' back to its Columns position. The result is boxed as Object.
			If indexDisplayColumn < 0 OrElse Me.Splits(splitindex).DisplayColumns.Count <= indexDisplayColumn Then
				Return -1
			Else
				Dim dc As C1.Win.C1TrueDBGrid.C1DataColumn = Me.Splits(splitindex).DisplayColumns(indexDisplayColumn).DataColumn
				Return Me.Columns.IndexOf(dc)
			End If
		End Function
		''' <summary>
		''' ユーザーが指定する値
		''' </summary>
		''' <value>The head lines.</value>
		<System.ComponentModel.DefaultValue(GetType(Single), "1")>
		Public Property HeadLines() As Single
			Get
				Return _headlines
			End Get
			Set(value As Single)
				' When the line count changes, the caption height is set to 0 and read back, and
				' that reading becomes the one-line base height.
				If _headlines <> value Then
					Me.Splits(0).ColumnCaptionHeight = 0
					_defaultHeaderhight = Me.Splits(0).ColumnCaptionHeight
				End If
				_headlines = value
				' On a first assignment that leaves the value unchanged, the current height is
				' taken as the base instead.
				If _defaultHeaderhight = -1 Then
					_defaultHeaderhight = Me.Splits(0).ColumnCaptionHeight
				End If
				' The base is scaled by the line count and only split 0 is changed; a base of 17
				' with HeadLines 2.5 gives CInt(42.5) = 42, as CInt rounds halves to even.
				Me.Splits(0).ColumnCaptionHeight = CInt(_defaultHeaderhight * value)

			End Set
		End Property

		''' <summary>
		''' VB6.0 状況再現
		''' </summary>
		''' <value>The maximum rows.</value>
		Public ReadOnly Property MaxRows() As Integer
			Get
				' Index of the last row, so an empty grid reports -1.
				Return Me.RowCount - 1
			End Get
		End Property
		''' <summary>
		''' VB6.0 状況再現
		''' </summary>
		''' <value>The sel text.</value>
		Public Property SelText() As String
			Get
				Return MyBase.SelectedText
			End Get
			Set(value As String)
				Me.SelectedText = value
			End Set
		End Property
		''' <summary>
		''' VB6.0 状況再現
		''' </summary>
		''' <value>The length of the sel.</value>
		<System.ComponentModel.DefaultValue(GetType(Integer), "0")>
		Public Property SelLength() As Integer
			Get
				Return Me.SelectionLength
			End Get
			Set(value As Integer)
				Me.SelectionLength = value
			End Set
		End Property

		''' <summary>
		''' VB6.0 状況再現
		''' </summary>
		''' <value>The sel start.</value>
		<System.ComponentModel.DefaultValue(GetType(Integer), "0")>
		Public Property SelStart() As Integer
			Get
				Return Me.SelectionStart
			End Get
			Set(value As Integer)
				Me.SelectionStart = value
			End Set
		End Property

		''' <summary>
		''' VB6.0 
		''' </summary>
		''' <value>The split.</value>
		Public Property Split() As C1.Win.C1TrueDBGrid.Split
			Get
				Return Me.Splits(Me.SplitIndex)
			End Get
			Set(value As C1.Win.C1TrueDBGrid.Split)
				Dim idx As Int32 = Me.Splits.IndexOf(value)
				Dim curIdx As Int32 = Me.SplitIndex
			End Set
		End Property

		''' <summary>
		''' VB6.0 状況再現
		''' </summary>
		''' <returns>The v b6_ row height.</returns>
		Public Function GetVB6_RowHeight() As Integer
			' Grid row height times 15 gives the VB6 value; SetVB6_RowHeight divides by 15 with
			' CInt rounding, so 250 becomes 17 and reads back as 255.
			Return Me.RowHeight * 15
		End Function


		''' <summary>
		''' VB6.0
		''' </summary>
		''' <param name="height">The height.</param>
		Public Sub SetVB6_RowHeight(height As Integer)
			Me.RowHeight = CInt(height / 15)
		End Sub

		''' <summary>
		''' VB6.0 過去のVB6.0スタイルマージ用
		''' </summary>
		''' <value>The length of the sel start column.</value>
		Public Property SelStartCol() As Integer
			Get
				' Reports the Columns index of the first selected column, or -1 when none is
				' selected; SelEndCol reports the last one the same way.
				If (Me.SelectedCols Is Nothing) OrElse (Me.SelectedCols.Count = 0) Then
					Return -1
				Else
					Return Me.Columns.IndexOf(Me.SelectedCols(0))
				End If

			End Get
			Set(value As Integer)
				' A negative value clears the column selection.
				If (value < 0) Then
					Me.SelectedCols.Clear()
				Else
					Dim indx As Int32 = value
					Dim lenght As Int32 = Me.Columns.Count - 1
				End If
			End Set
		End Property
		''' <summary>
		''' VB6.0 過去のVB6.0スタイルマージ用
		''' </summary>
		''' <value>The length of the sel end column.</value>
		Public Property SelEndCol() As Integer
			Get
				If (Me.SelectedCols Is Nothing) OrElse (Me.SelectedCols.Count = 0) Then
					Return -1
				Else
					Return Me.Columns.IndexOf(Me.SelectedCols(Me.SelectedCols.Count - 1))
				End If

			End Get
			Set(value As Integer)
				If (value < 0) Then
					Me.SelectedCols.Clear()
				Else
					Dim indx As Int32 = value
					Dim lenght As Int32 = Me.Columns.Count - 1
				End If
			End Set
		End Property

		''' <summary>
		''' VB6.0 SelBookmarksはAllowRowSelectionOptionのプロパティに統合 この関数は使われない。
		''' </summary>
		''' <value>The sel bookmarks.</value>
		Public ReadOnly Property SelBookmarks() As C1.Win.C1TrueDBGrid.SelectedRowCollection
			Get
				Return Me.SelectedRows
			End Get
		End Property

		Public Sub PostMsg(val As Boolean)

		End Sub

		''' <summary>
		''' Read by SkC1DisplayColumn when drawing sort headers and set through
		''' SetSortedColumnBackColor.
		''' </summary>
		Friend ReadOnly Property SortedColumnBackColor As Color
			Get
				Return _SortedColumnBackColor
			End Get
		End Property

		Public Sub SetSortedColumnBackColor(newcolor As Color)
			_SortedColumnBackColor = newcolor
		End Sub
	End Class

	''' <summary>
	''' Font objects cannot be changed in place, so each setter replaces the held font with a new
	''' instance built by the matching FontChange helper.
	''' </summary>
	Public Class skFont
		Private _basefont As System.Drawing.Font
		Public Property Bold As Boolean
			Get
				Return _basefont.Bold
			End Get
			Set(value As Boolean)
				_basefont = FontChangeBold(_basefont, value)
			End Set
		End Property
		Public Property Italic As Boolean
			Get
				Return _basefont.Italic
			End Get
			Set(value As Boolean)
				_basefont = FontChangeItalic(_basefont, value)
			End Set
		End Property
		Public Property Name As String
			Get
				Return _basefont.Name
			End Get
			Set(value As String)
				_basefont = FontChangeName(_basefont, value)
			End Set
		End Property
		''' <summary>
		''' 0.1で単位がポイント
		''' </summary>
		''' <value>The size.</value>
		Public Property Size As Single
			Get
				Return _basefont.Size
			End Get
			Set(value As Single)
				_basefont = FontChangeSize(_basefont, value)
			End Set
		End Property
		''' <summary>
		''' Returns the same instance when the style already matches; otherwise it builds a new font
		''' and disposes the old one, so callers must stop using the font they passed in.
		''' </summary>
		Public Shared Function FontChangeBold(oldFont As System.Drawing.Font, ByVal blnBold As Boolean) As Font
			If oldFont.Bold = blnBold Then
				Return oldFont
			End If

			Dim newfont As Font
			If blnBold Then
				newfont = New Font(oldFont, oldFont.Style Or FontStyle.Bold)
			Else
				' Xor removes Bold here because the early return guarantees Bold is currently set;
				' the Italic helper relies on the same reasoning.
				newfont = New Font(oldFont, oldFont.Style Xor FontStyle.Bold)
			End If
			oldFont.Dispose()
			Return newfont
		End Function
		Public Shared Function FontChangeItalic(oldFont As System.Drawing.Font, ByVal blnItalic As Boolean) As Font
			If oldFont.Italic = blnItalic Then
				Return oldFont
			End If

			Dim newfont As Font
			If blnItalic Then
				newfont = New Font(oldFont, oldFont.Style Or FontStyle.Italic)
			Else
				newfont = New Font(oldFont, oldFont.Style Xor FontStyle.Italic)
			End If
			oldFont.Dispose()
			Return newfont
		End Function
		Public Shared Function FontChangeSize(oldFont As System.Drawing.Font, ByVal NewSize As Single) As Font
			' Zero or negative sizes throw before anything is disposed; the new font is built with
			' the family-size-style constructor, which measures in points whatever unit the old
			' font used.
			If NewSize <= 0.0! Then
				Throw New ArgumentOutOfRangeException("フォントのサイズが有効な範囲ではありません。0より大きな数値を指定してください")
			End If
			If oldFont.Size = NewSize Then
				Return oldFont
			End If

			Dim newfont As Font = New Font(oldFont.FontFamily, NewSize, oldFont.Style)
			If newfont Is Nothing Then
				Return oldFont
			Else
				oldFont.Dispose()
				Return newfont
			End If
		End Function
		Public Shared Function FontChangeName(oldFont As System.Drawing.Font, ByVal NewName As String) As Font
			If String.IsNullOrWhiteSpace(NewName) Then
				Throw New ArgumentException("フォント名が指定されていません。")
			End If
			If oldFont.Name = NewName Then
				Return oldFont
			End If

			' Keeps size, style and unit and changes only the family name.
			Dim newfont As Font = New Font(NewName, oldFont.Size, oldFont.Style, oldFont.Unit)
			oldFont.Dispose()
			Return newfont
		End Function


	End Class

End Namespace
