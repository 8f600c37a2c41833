' Wraps one C1 TrueDBGrid display column in a VB6-style column object, and converts alignment
' values between the VB6 constants and the C1 enum. A SkC1DisplayColumn finds its target only when
' SourceDataColumn is assigned, using the grid and split index already stored, so SourceGrid and
' SplitIndex have to be set first. Most properties then read or write that C1DisplayColumn or the
' bound C1DataColumn directly, while the data-field properties go through the owning
' SkC1TrueDBGrid by column index. Many setters throw NullReferenceException when no display column
' is resolved, while their getters return a neutral default.
Namespace TrueDBGrid

	''' <summary>
	''' VB6 C1.DisplayColumn 互換クラス
	''' なぜかVB6だとインスタンスが1つだけしか作れないのに、更に1つdisplaycolumnを作って、
	''' 作った側に対してStyleを作っている場合がある。最初に作った側の影響でどうこうなることはない模様
	''' 異常にややこしい実装。
	''' </summary>
	Public Class SkC1DisplayColumn

		''' <summary>
		''' Scale factor between the display column's own width and the VB6-style Width value: reads
		''' multiply by it and writes divide by it.
		''' </summary>
		Private Const TWIP_TO_PIXCEL As Int32 = 15
		''' <summary>
		''' Grid whose Splits and Columns are searched when the column is resolved; DataField casts
		''' it to SkC1TrueDBGrid, so for that property it must be one.
		''' </summary>
		Private _sourceC1TrueDBGrid As C1.Win.C1TrueDBGrid.C1TrueDBGrid = Nothing 'Me.Grid 自体
		Private _SourceDataColumn As C1.Win.C1TrueDBGrid.C1DataColumn = Nothing
		''' <summary>
		''' 本来はC1のdisplaycolumnのコントロール
		''' </summary>
		Private _currentDiplayColumn As C1.Win.C1TrueDBGrid.C1DisplayColumn = Nothing
		''' <summary>
		''' Split the column is looked up in; it is read only when SourceDataColumn or Order is set,
		''' so changing it later does not move a column that is already resolved.
		''' </summary>
		Private _SplitIndex As Int32 = 0
		''' <summary>
		''' Raw VB6 alignment last assigned; Alignment's getter returns this stored value and does
		''' not read the grid style back.
		''' </summary>
		Private _Alignment As Integer = 0
		''' <summary>
		''' The grid keeps only an on/off FetchStyle, so this field remembers which VB6 constant was
		''' chosen.
		''' </summary>
		Public _FetchCellStyle As FetchCellStyleConstants

		Public Sub New()

		End Sub
		''' <summary>
		''' Goes through Style, so it throws when no display column is resolved and creates a Style
		''' on first access if the column has none.
		''' </summary>
		Public Property BackColor As Color
			Get
				Return Me.Style.BackColor
			End Get
			Set(value As Color)
				Me.Style.BackColor = value
			End Set
		End Property

		''' <summary>
		''' 本来の状況になるのだろうか・・・・
		''' </summary>
		''' <value>The button.</value>
		Public Property Button() As Boolean
			Get
				' Button and ButtonHeader throw on read as well as on write when no column is
				' resolved, unlike AllowSizing, Visible and Locked, whose getters return False.
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				Return _currentDiplayColumn.Button
			End Get
			Set(value As Boolean)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.Button = value
			End Set
		End Property

		''' <summary>
		''' Setting the grid does not re-resolve the display column; assign SourceDataColumn
		''' afterwards for that.
		''' </summary>
		Public Property SourceGrid() As C1.Win.C1TrueDBGrid.C1TrueDBGrid
			Get
				Return _sourceC1TrueDBGrid
			End Get
			Set(value As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
				_sourceC1TrueDBGrid = value
			End Set
		End Property

		''' <summary>
		''' 設定するとColIndexも自動設定する
		''' </summary>
		Public Property SourceDataColumn() As C1.Win.C1TrueDBGrid.C1DataColumn
			Get
				Return _SourceDataColumn

			End Get
			Set(value As C1.Win.C1TrueDBGrid.C1DataColumn)
				' The data column is stored even without a grid, but then the display column is
				' cleared and ColIndex and Order keep their previous values.
				_SourceDataColumn = value
				If _sourceC1TrueDBGrid Is Nothing Then
					_currentDiplayColumn = Nothing
				Else
					If value Is Nothing Then
						_currentDiplayColumn = Nothing
						_colindex = -1
						_order = -1
					Else
						' Resolves the display column for this data column in the chosen split,
						' then records its position in Columns as ColIndex and in the split's
						' DisplayColumns as Order; the two can differ when the split shows columns
						' in another order.
						_currentDiplayColumn = _sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns(value)
						_colindex = _sourceC1TrueDBGrid.Columns.IndexOf(value)
						_order = _sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.IndexOf(_currentDiplayColumn)
					End If
				End If

			End Set
		End Property
		Public Property SplitIndex As Int32
			Get
				Return _SplitIndex
			End Get
			Set(value As Int32)
				_SplitIndex = value
			End Set
		End Property

		''' <summary>
		''' Getter returns False when no display column is resolved, but the setter throws instead
		''' of dropping the value; Visible, Locked, ButtonAlways and ButtonText follow the same
		''' pattern.
		''' </summary>
		Public Property AllowSizing() As Boolean
			Get
				If _currentDiplayColumn Is Nothing Then
					Return False
				Else
					Return _currentDiplayColumn.AllowSizing
				End If
			End Get
			Set(value As Boolean)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.AllowSizing = value
			End Set
		End Property

		Public Property Visible() As Boolean
			Get
				If _currentDiplayColumn Is Nothing Then
					Return False
				Else
					Return _currentDiplayColumn.Visible
				End If
			End Get
			Set(value As Boolean)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.Visible = value
			End Set
		End Property
		Public Property Alignment As AlignmentConstants
			Get
				Return CType(_Alignment, AlignmentConstants)
			End Get
			Set(value As AlignmentConstants)
				_Alignment = value
				' Converts through C1TrueDBGridConverter, so dbgLeft becomes Near, dbgRight Far,
				' dbgCenter Center and dbgGeneral General on the column's cell style.
				_currentDiplayColumn.Style.HorizontalAlignment = C1TrueDBGridConverter.AlignmentFromVB6TrueDBGrid(value)
			End Set
		End Property

		Public Property Locked() As Boolean
			Get
				If _currentDiplayColumn Is Nothing Then
					Return False
				Else
					Return _currentDiplayColumn.Locked
				End If
			End Get
			Set(value As Boolean)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.Locked = value
			End Set
		End Property

		Public Property FetchStyle() As FetchCellStyleConstants
			Get
				' With no resolved column the getter reports None, whatever value was stored
				' before.
				If _currentDiplayColumn Is Nothing Then
					Return FetchCellStyleConstants.dbgFetchCellStyleNone
				Else
					Return _FetchCellStyle
				End If
			End Get
			Set(value As FetchCellStyleConstants)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				' The VB6 constant is kept, while the grid gets only on/off: None and unrecognised
				' values turn fetching off, Column and AddNewColumn turn it on.
				_FetchCellStyle = value
				Select Case (value)
					' standard edit control
					Case FetchCellStyleConstants.dbgFetchCellStyleNone
						_currentDiplayColumn.FetchStyle = False
					Case FetchCellStyleConstants.dbgFetchCellStyleColumn
						_currentDiplayColumn.FetchStyle = True
					Case FetchCellStyleConstants.dbgFetchCellStyleAddNewColumn
						_currentDiplayColumn.FetchStyle = True
					' -1 is VB6 True; it is normalised to Column, so the getter afterwards returns
					' Column, not -1.
					Case -1
						_FetchCellStyle = FetchCellStyleConstants.dbgFetchCellStyleColumn
						_currentDiplayColumn.FetchStyle = True
					Case Else
						_currentDiplayColumn.FetchStyle = False
				End Select
			End Set
		End Property
		''' <summary>
		''' バインドされたデータの場合データオブジェクト 単純CaptionプロパティはDataColumnのプロパティ
		''' </summary>
		''' <value>The caption.</value>
		Public Property Caption As String
			Get
				If _SourceDataColumn Is Nothing Then
					Return String.Empty
				Else
					' The data column keeps CRLF line breaks while callers see bare CR, so a
					' stored caption "A" CRLF "B" is read as "A" CR "B".
					If _SourceDataColumn.Caption.Contains(vbCrLf) Then
						Return _SourceDataColumn.Caption.Replace(vbCrLf, vbCr)
					Else
						Return _SourceDataColumn.Caption
					End If
				End If
			End Get
			Set(value As String)
				If Not _SourceDataColumn Is Nothing Then
					Dim newvalue As String
					' Splits on CR, strips LF from each piece and rejoins with CRLF, so both "A"
					' CR "B" and "A" CR LF "B" are stored as "A" CRLF "B"; text without CR is
					' stored unchanged, and with no data column the value is dropped.
					If Not String.IsNullOrEmpty(value) AndAlso value.Contains(vbCr) Then
						Dim arrayStr As String() = value.Split(vbCr)
						For indx As Int32 = 0 To arrayStr.Length - 1
							If Not String.IsNullOrEmpty(arrayStr(indx)) Then
								arrayStr(indx) = arrayStr(indx).Trim(vbLf)
							End If
						Next
						newvalue = String.Join(vbCrLf, arrayStr)
					Else
						newvalue = value
					End If
					_SourceDataColumn.Caption = newvalue
				End If
			End Set
		End Property

		''' <summary>
		''' Windowsフォームの場合 通常の書き込み型 ＆を使った場合＿が下線に対応する場合としない場合があるので注意
		''' </summary>
		''' <value>The caption.</value>
		Public Property Text As String
			Get
				' Alias of Caption, with the same line-break conversion in both directions.
				Return Caption
			End Get
			Set(value As String)
				Caption = value
			End Set
		End Property

		''' <summary>
		''' XLSにブックに入れた場合 VB6と書式の大きく異なるケースでオーバーライドする必要がある。 
		''' 列の種類更新
		''' </summary>
		''' <value>The value to string.</value>
		Public ReadOnly Property ValueToString As String
			Get
				'XLSの場合フィールドは常に表示文字列
				If Not _SourceDataColumn Is Nothing _
	AndAlso Not _SourceDataColumn.Value Is Nothing _
	AndAlso Not _SourceDataColumn.Value Is System.DBNull.Value Then
					' Nothing and DBNull become an empty string; strings are returned as they are
					' and other values through their own ToString, so numbers and dates follow the
					' current culture.
					If TypeOf (_SourceDataColumn.Value) Is String Then
						Return CStr(_SourceDataColumn.Value)
					Else
						Return (_SourceDataColumn.Value).ToString
					End If

				Else
					Return String.Empty

				End If
			End Get
		End Property
		''' <summary>
		''' XLSにブックに入れた場合 VB6と書式の大きく異なるケースでオーバーライドする必要がある。
		''' 列の種類更新
		''' </summary>
		''' <value>The value.</value>
		Public ReadOnly Property Value As Object
			Get
				'XLSの場合フィールドは常に表示文字列
				If Not _SourceDataColumn Is Nothing _
	AndAlso Not _SourceDataColumn.Value Is Nothing _
	AndAlso Not _SourceDataColumn.Value Is System.DBNull.Value Then
					' DBNull is turned into Nothing so callers only have to test one empty case.
					Return _SourceDataColumn.Value
				Else
					Return Nothing
				End If
			End Get
		End Property
		Public Property DataField As String
			Get
				If _SourceDataColumn Is Nothing Then
					Return String.Empty
				Else
					' Delegates to the grid by ColIndex, so this returns the field name the caller
					' asked for even when the grid column holds a suffixed DataField.
					Return CType(_sourceC1TrueDBGrid, SkC1TrueDBGrid).GetDataFieldSub(_colindex)
				End If
			End Get
			Set(value As String)
				If Not _SourceDataColumn Is Nothing Then
					' Also goes through the grid, which appends a suffix when another column
					' already uses the same field.
					CType(_sourceC1TrueDBGrid, SkC1TrueDBGrid).SetDataFieldSub(_colindex, value)
				End If
			End Set
		End Property
		Public Property DataWidth As Integer
			Get
				If _SourceDataColumn Is Nothing Then
					' Nothing converts to 0 for an Integer property.
					Return Nothing
				Else
					Return _SourceDataColumn.DataWidth
				End If
			End Get
			Set(value As Integer)
				If Not _SourceDataColumn Is Nothing Then
					_SourceDataColumn.DataWidth = value
				End If
			End Set
		End Property
		Private _width As Int32
		Public Property Width As Int32
			Get
				If Not _currentDiplayColumn Is Nothing Then
					' Each read refreshes the cached value from the live column, so a column 80
					' wide reads as 1200.
					Dim calcSizeNew As Integer = _currentDiplayColumn.Width * TWIP_TO_PIXCEL
					If calcSizeNew <> _width Then
						_width = calcSizeNew
					End If
				End If
				Return _width
			End Get
			Set(value As Integer)
				' Writes divide by 15 and round with CInt, so setting 1000 stores 67 in the grid
				' and Width then reads back 1005; without a resolved column the value is only
				' cached.
				_width = value
				If Not _currentDiplayColumn Is Nothing Then
					_currentDiplayColumn.Width = CInt(value / 15)
				End If
			End Set
		End Property

		''' <summary>
		''' XArrayDBGridにControl arrayと同様にユーザーが追加する場合に使う
		''' </summary>
		''' <value>The source c1 true DB grid.</value>
		Public Property SourceDisplayColumn As C1.Win.C1TrueDBGrid.C1DisplayColumn
			Get
				Return _currentDiplayColumn
			End Get
			Set(value As C1.Win.C1TrueDBGrid.C1DisplayColumn)
				' Direct assignment skips the SourceDataColumn lookup, so ColIndex, Order and the
				' data column are not updated to match.
				_currentDiplayColumn = value
			End Set
		End Property

		Private _colindex As Int32
		''' <summary>
		''' sourcedatacolumn/displaycolumnがItemにあればIndexを返しそれ以外は-1を返す確定ではない
		''' </summary>
		''' <value>The index of the col.</value>
		Public ReadOnly Property ColIndex() As Int32
			Get
				' Starts at 0, becomes -1 when SourceDataColumn is cleared with a grid present,
				' and otherwise holds the Columns index recorded at the last resolve.
				Return _colindex
			End Get
		End Property

		Private _order As Int32 = -1
		''' <summary>
		''' コレクション内のインデックス 
		''' </summary>
		''' <value>The order.</value>
		Public Property Order() As Int32
			Get
				Return _order
			End Get
			Set(value As Int32)
				' A new position swaps this column with the one currently there rather than
				' shifting the others; positions past the end are clamped to the last column.
				If _order <> value Then
					If value > _sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.Count - 1 Then
						value = _sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.Count - 1
					End If
					Dim newdc As C1.Win.C1TrueDBGrid.C1DisplayColumn = _sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns(value)
					' The higher index is always removed first so the lower one still points at
					' the right column, and the lower slot is refilled first so the higher insert
					' lands at its original index. Example: Order 4 to 1 removes 4, then 1,
					' inserts this column at 1 and the former column 1 at 4.
					If Me._order > value Then
						' 移動先が小さい場合はindex分+1の位置に挿入される
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.RemoveAt(_order)
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.RemoveAt(value)
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.Insert(value, _currentDiplayColumn)
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.Insert(_order, newdc)
					Else
						' 移動先が大きい場合はindex分位置に挿入される
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.RemoveAt(value)
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.RemoveAt(_order)
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.Insert(_order, newdc)
						_sourceC1TrueDBGrid.Splits(_SplitIndex).DisplayColumns.Insert(value, _currentDiplayColumn)
					End If
				End If
				' Stored even when nothing moved; whenever the value differs, the grid must
				' already be set.
				Me._order = value
			End Set
		End Property

		''' <summary>
		''' "Ascending"　"Descending" nonで基本は数字の昇順 True DBGridでは使われない
		''' </summary>
		''' <value>The heading style.</value>
		Public Property HeadingStyle() As String
			Get
				Return _HeadingStyle
			End Get
			Set(value As String)
				' The string is kept in every case, but the header is only redrawn when a grid is
				' set and its AllowSort is False.
				_HeadingStyle = value
				If Not Me._sourceC1TrueDBGrid Is Nothing Then
					If _sourceC1TrueDBGrid.AllowSort = False Then
						Select Case value
							Case "Ascending"
								' Shows the ascending arrow image with MakeTransparent applied,
								' and tints the header with the grid's SortedColumnBackColor
								' unless that colour is Empty.
								_currentDiplayColumn.HeadingStyle.ForegroundImage = My.Resources.ASC0001
								CType(_currentDiplayColumn.HeadingStyle.ForegroundImage, Bitmap).MakeTransparent()
								If TypeOf (_sourceC1TrueDBGrid) Is SkC1TrueDBGrid Then
									Dim target As SkC1TrueDBGrid = CType(_sourceC1TrueDBGrid, SkC1TrueDBGrid)
									If Not target.SortedColumnBackColor = Color.Empty Then
										_currentDiplayColumn.HeadingStyle.BackColor = target.SortedColumnBackColor
									End If
									target = Nothing
								End If
							Case "Descending"
								_currentDiplayColumn.HeadingStyle.ForegroundImage = My.Resources.DESC0001
								CType(_currentDiplayColumn.HeadingStyle.ForegroundImage, Bitmap).MakeTransparent()
								If TypeOf (_sourceC1TrueDBGrid) Is SkC1TrueDBGrid Then
									Dim target As SkC1TrueDBGrid = CType(_sourceC1TrueDBGrid, SkC1TrueDBGrid)
									' Same as the ascending case, with an extra check that skips
									' the assignment when the header already has that colour.
									If Not target.SortedColumnBackColor = Color.Empty AndAlso Not _currentDiplayColumn.HeadingStyle.BackColor = target.SortedColumnBackColor Then
										_currentDiplayColumn.HeadingStyle.BackColor = target.SortedColumnBackColor
									End If
									target = Nothing
								End If
							Case Else
								' Any other string, including Nothing, removes the arrow and
								' returns the header colour to the grid-wide heading colour.
								_currentDiplayColumn.HeadingStyle.ForegroundImage = Nothing
								If Not _currentDiplayColumn.HeadingStyle.BackColor = _sourceC1TrueDBGrid.HeadingStyle.BackColor Then
									_currentDiplayColumn.HeadingStyle.BackColor = _sourceC1TrueDBGrid.HeadingStyle.BackColor
								End If
						End Select
					End If
				End If
			End Set
		End Property
		Private _HeadingStyle As String
		''' <summary>
		''' ボタンヘッダのサポート
		''' </summary>
		''' <value>The button header.</value>
		Public Property ButtonHeader() As Boolean
			Get
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				Return _currentDiplayColumn.ButtonHeader
			End Get
			Set(value As Boolean)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.ButtonHeader = value
			End Set
		End Property

		Public Property ButtonAlways() As Boolean
			Get
				If _currentDiplayColumn Is Nothing Then
					Return False
				Else
					Return _currentDiplayColumn.ButtonAlways
				End If
			End Get
			Set(value As Boolean)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.ButtonAlways = value
			End Set
		End Property

		''' <summary>
		''' 列にボタンの時にテキストが表示されるか？
		''' </summary>
		''' <value><c>true</c> if button text; otherwise, <c>false</c>.</value>
		Public Property ButtonText() As Boolean
			Get
				If _currentDiplayColumn Is Nothing Then
					Return False
				Else
					Return _currentDiplayColumn.ButtonText
				End If
			End Get
			Set(value As Boolean)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.ButtonText = value
			End Set
		End Property


		Public Property HeadAlignment() As Integer
			Get
				If _currentDiplayColumn Is Nothing Then
					Return CInt(AlignmentConstants.dbgGeneral)
				Else
					' Reads the C1 heading alignment back through the converter, so Justify and
					' General both report dbgGeneral.
					Return CInt(C1TrueDBGridConverter.AlignmentToVB6TrueDBGrid(_currentDiplayColumn.HeadingStyle.HorizontalAlignment))
				End If
			End Get
			Set(value As Integer)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				End If
				_currentDiplayColumn.HeadingStyle.HorizontalAlignment = C1TrueDBGridConverter.AlignmentFromVB6TrueDBGrid(value)
			End Set
		End Property

		Public Property Style() As C1.Win.C1TrueDBGrid.Style
			Get
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				Else
					' Creates an empty Style on first access so callers can set properties on the
					' result without a null check.
					If _currentDiplayColumn.Style Is Nothing Then
						_currentDiplayColumn.Style = New C1.Win.C1TrueDBGrid.Style
					End If
					Return _currentDiplayColumn.Style
				End If
			End Get
			Set(value As C1.Win.C1TrueDBGrid.Style)
				If _currentDiplayColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				Else
					If _currentDiplayColumn.Style Is Nothing Then
						_currentDiplayColumn.Style = value
					Else
						_currentDiplayColumn.Style = value
					End If
				End If
			End Set
		End Property

		Private _externaleditor As String

		''' <summary>
		''' Only stored here; nothing in this class applies it to the grid.
		''' </summary>
		Public Property ExternalEditor() As String
			Get
				Return _externaleditor
			End Get
			Set(value As String)
				_externaleditor = value
			End Set
		End Property
		''' <summary>
		''' ValueItemで使用する ValueItemのデータオブジェクトから直接コントロールをセットする場合に使用する
		''' Cntollerのサポートを受けるために使用上の問題がある。
		''' </summary>
		''' <value>The external editor control.</value>
		Public Property ExternalEditorControl() As System.Windows.Forms.Control
			Get
				' The editor lives on the data column, so this needs SourceDataColumn rather than
				' the display column.
				If _SourceDataColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				Else
					Return _SourceDataColumn.Editor
				End If
			End Get
			Set(value As System.Windows.Forms.Control)
				If _SourceDataColumn Is Nothing Then
					Throw New NullReferenceException("設定対象の列が指定されていません。")
				Else
					_SourceDataColumn.Editor = value
				End If
			End Set
		End Property

	End Class

	Public Class C1TrueDBGridConverter

		''' <summary>
		''' Near, Center and Far map to left, center and right; General, Justify and anything else
		''' fall back to dbgGeneral, so Justify does not survive a round trip.
		''' </summary>
		Public Shared Function AlignmentToVB6TrueDBGrid(alinmentvalue As C1.Win.C1TrueDBGrid.AlignHorzEnum) As AlignmentConstants
			Dim result As AlignmentConstants
			Select Case alinmentvalue
				Case C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
					result = AlignmentConstants.dbgCenter
				Case C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
					result = AlignmentConstants.dbgRight
				Case C1.Win.C1TrueDBGrid.AlignHorzEnum.General
					result = AlignmentConstants.dbgGeneral
				Case C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
					result = AlignmentConstants.dbgLeft
				Case C1.Win.C1TrueDBGrid.AlignHorzEnum.Justify
					result = AlignmentConstants.dbgGeneral
				Case Else
					result = AlignmentConstants.dbgGeneral
			End Select
			Return result
		End Function
		''' <summary>
		''' Covers the four VB6 constants; any other value returns AlignHorzEnum's default value.
		''' </summary>
		Public Shared Function AlignmentFromVB6TrueDBGrid(alinmentvalue As AlignmentConstants) As C1.Win.C1TrueDBGrid.AlignHorzEnum
			Dim result As C1.Win.C1TrueDBGrid.AlignHorzEnum
			Select Case alinmentvalue
				Case AlignmentConstants.dbgCenter
					result = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
				Case AlignmentConstants.dbgGeneral
					result = C1.Win.C1TrueDBGrid.AlignHorzEnum.General
				Case AlignmentConstants.dbgLeft
					result = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
				Case AlignmentConstants.dbgRight
					result = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
			End Select
			Return result
		End Function
	End Class

End Namespace
