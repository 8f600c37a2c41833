' Converts unit-price workbooks into tab-separated Shift_JIS text files, driven by one or more
' .ini definition files chosen in this window. Button_定義読込_Click binds the chosen paths to the
' grid and shows the first definition. Button_実行_Click runs 基礎単価改訂 on each path; it reads the
' settings, opens the workbook through Excel interop and finds the title row by counting cell
' borders. It then gathers records that span merged cells into a dictionary keyed by fixed-key
' values plus title, and writes the file. The written path comes back through the field
' str出力ファイルパス, and DoEvents lets the status text repaint during the long run.
Imports System.IO
Imports System.Text
Imports System.Windows

Public Class View_単価資料変換
	''' <summary>
	''' Shared services are read from Application.Current.Properties by key. TryCast leaves a field
	''' Nothing when its key is missing or holds another type.
	''' </summary>
	Private myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(System.Windows.Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
	Private myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(System.Windows.Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
	Private Global_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(System.Windows.Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
	Private Global_Variable As DalvoNor.Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

	Private Global_CultureInfo As Globalization.CultureInfo = TryCast(System.Windows.Application.Current.Properties("ci"), Globalization.CultureInfo)
	''' <summary>
	''' Supplies PrmGet, which reads definition parameters, and skReplace, which is used for every
	''' string substitution in this class.
	''' </summary>
	Private skData As New FenleTra.Common.ObraNex.DalviLin

	Public Property strMode As String
	Public Property dic設定 As New Dictionary(Of String, Object)
	''' <summary>
	''' Stays False while the grid's ItemsSource is being replaced, so CurrentCellChanged events
	''' raised during rebinding return before reading a file.
	''' </summary>
	Dim bln_ListView_対象ファイル_F As Boolean = False
	''' <summary>
	''' Set by 基礎単価改訂 only on success, just before it returns True, so the caller reads it only
	''' after a True result.
	''' </summary>
	Private str出力ファイルパス As String = ""

	''' <summary>
	''' One grid row per chosen definition file. The grid handlers read ファイルパス from it through late
	''' binding.
	''' </summary>
	Private Class listClass
		Public Property ファイルパス As String
	End Class

	Sub New()
		' この呼び出しはデザイナーで必要です。
		Me.InitializeComponent()
		' InitializeComponent() 呼び出しの後で初期化を追加します。
	End Sub

	Private Sub View_単価資料変換_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded


	End Sub


	Private Sub Button_定義読込_Click(sender As Object, e As RoutedEventArgs)

		' Starts as an empty array, so a cancelled dialog falls through to the guard below and the
		' method returns.
		Dim strファイル() As String = {}
		Using openFileDialog = New System.Windows.Forms.OpenFileDialog

			openFileDialog.InitialDirectory = "C:\Users\user01\Desktop\"
			openFileDialog.Filter = "単価資料読込定義 ファイル (.ini)|*.ini"
			openFileDialog.Multiselect = True
			openFileDialog.SupportMultiDottedExtensions = True

			If (openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
				Dim strWork As String = ""
				strファイル = openFileDialog.FileNames
			End If
		End Using

		' Also rejects a single blank path, so the grid and text box keep their previous contents.
		If strファイル.Count = 0 OrElse (strファイル.Count = 1 AndAlso String.IsNullOrWhiteSpace(strファイル(0))) Then
			Exit Sub
		End If

		bln_ListView_対象ファイル_F = False

		Dim li As New List(Of listClass)

		For Each f As String In strファイル
			Dim li1 As New listClass
			li1.ファイルパス = f
			li.Add(li1)
		Next

		DataGrid_対象ファイル.ItemsSource = li


		Dim clsFile As New FenleTra.Common.SkFile.SkFile
		' The first bound row decides which definition is shown right after loading, whatever cell
		' is current.
		Dim strファイルパス As String = DataGrid_対象ファイル.ItemsSource(0).ファイルパス
		Dim str定義内容 As String = ""
		clsFile.Textfile_Input(strファイルパス, str定義内容)
		TextBox_定義内容.Text = str定義内容

		bln_ListView_対象ファイル_F = True

	End Sub

	Private Sub DataGrid_対象ファイル_CurrentCellChanged(sender As Object, e As EventArgs)
		Try
			Dim dataGridView As System.Windows.Forms.DataGridView = TryCast(sender, System.Windows.Forms.DataGridView)

			If DataGrid_対象ファイル.CurrentItem Is Nothing Then Exit Sub
			' Ignores the cell changes that happen while Button_定義読込_Click is still rebinding the
			' grid.
			If bln_ListView_対象ファイル_F = False Then Exit Sub

			Dim clsFile As New FenleTra.Common.SkFile.SkFile
			Dim strファイルパス As String = DataGrid_対象ファイル.CurrentItem.ファイルパス
			Dim str定義内容 As String = ""
			clsFile.Textfile_Input(strファイルパス, str定義内容)
			TextBox_定義内容.Text = str定義内容

		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' Runs each listed definition in grid order, collects the output path of every success and
	''' raises one flag if any file fails. A single message box then shows the result, the start and
	''' end times, and the paths that were written.
	''' </summary>
	Private Sub Button_実行_Click(sender As Object, e As RoutedEventArgs)

		Dim dtm = DateTime.Now
		Dim strWork As String = ""
		Dim bln失敗あり As Boolean = False
		If DataGrid_対象ファイル.ItemsSource Is Nothing Then Exit Sub
		' Items are bound late as listClass. ItemsSource is checked only for Nothing, so an empty
		' list just shows the completion message with no paths.
		For Each li In DataGrid_対象ファイル.ItemsSource
			If 基礎単価改訂(li.ファイルパス) Then
				If Not String.IsNullOrWhiteSpace(strWork) Then strWork &= ControlChars.NewLine
				strWork &= str出力ファイルパス
			Else
				bln失敗あり = True
			End If
		Next

		System.Windows.Forms.MessageBox.Show(If(bln失敗あり, "データの作成に失敗したファイルがあります。", "データの作成が完了しました。") & ControlChars.NewLine &
										"開始:" & dtm.ToString & ControlChars.NewLine &
										"終了:" & DateTime.Now & ControlChars.NewLine &
										strWork)

	End Sub
	Private Sub Button_Cancel_Click(sender As Object, e As RoutedEventArgs)
		Me.Close()
	End Sub

	''' <summary>
	''' Converts one workbook described by the definition at strINIファイルパス and returns True after its
	''' text file is written. It returns False, the default value, when a parameter check fails
	''' (after a message box) or when any exception is caught.
	''' </summary>
	Private Function 基礎単価改訂(
	 ByVal strINIファイルパス As String
) As Boolean

		Dim clsFile As New FenleTra.Common.SkFile.SkFile
		Dim str基礎単価変換定義 As String = ""

		clsFile.Textfile_Input(strINIファイルパス, str基礎単価変換定義)

		TextBox_定義内容.Text = str基礎単価変換定義

		'//============================================================
		'// コメント除去
		'//============================================================
		Dim strWork1 As String = ""
		' Drops everything after the first apostrophe on each line. A newline is added only once
		' strWork1 holds non-blank text, so leading blank or comment-only lines fold into the
		' first real line.
		For Each li As String In Split(str基礎単価変換定義, ControlChars.NewLine)
			li = Split(li, "'")(0)
			If Not String.IsNullOrWhiteSpace(strWork1) Then strWork1 &= ControlChars.NewLine
			strWork1 &= li
		Next
		str基礎単価変換定義 = strWork1


		'//============================================================
		'// パラメータデータ取得・チェック
		'//============================================================
		Dim l = 1
		Dim エラーメッセージ As String = ""
		Dim チェックOK As Boolean = True
		' Each check appends a line to one message, so every bad parameter is reported together
		' before the method gives up.
		If Not File.Exists(skData.PrmGet(str基礎単価変換定義, "ファイルパス", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "ファイルパスが正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "ファイルパス", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "開始シート", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "開始シート番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "開始シート", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "終了シート", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "終了シート番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "終了シート", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "元のセル単位の行数", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "元のセル単位の行数番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "元のセル単位の行数", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "データ行数", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "データ行数番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "データ行数", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "元のエクセルの列数", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "元のエクセルの列数番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "元のエクセルの列数", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "セル結合の結果の列数", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "セル結合の結果の列数番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "セル結合の結果の列数", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "基準セル文字以降罫線数", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "基準セル文字以降罫線数番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "基準セル文字以降罫線数", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "タイトル以降罫線数", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "タイトル以降罫線数番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "タイトル以降罫線数", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "データ行罫線数", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "データ行罫線数番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "データ行罫線数", ControlChars.NewLine)
			チェックOK = False
		End If
		If Not IsNumeric(skData.PrmGet(str基礎単価変換定義, "開始シート", ControlChars.NewLine)) Then
			エラーメッセージ &= ControlChars.NewLine & "開始シート番号が正しくありません。⇒" & skData.PrmGet(str基礎単価変換定義, "開始シート", ControlChars.NewLine)
			チェックOK = False
		End If

		' Nothing has been opened yet, so leaving here needs no Excel cleanup.
		If Not チェックOK Then
			System.Windows.Forms.MessageBox.Show(エラーメッセージ)
			Exit Function
		End If


		' Integer conversions rely on the IsNumeric checks above. A fractional value such as 2.5
		' passes the check and is then rounded by the conversion.
		Dim l_開始ページnoの指定 As Integer = skData.PrmGet(str基礎単価変換定義, "開始シート", ControlChars.NewLine)
		Dim l_終了ページnoの指定 As Integer = skData.PrmGet(str基礎単価変換定義, "終了シート", ControlChars.NewLine)
		Dim l_ブック内一世代の行数 As Integer = skData.PrmGet(str基礎単価変換定義, "元のセル単位の行数", ControlChars.NewLine)
		Dim l_データ行数 As Integer = skData.PrmGet(str基礎単価変換定義, "データ行数", ControlChars.NewLine)
		Dim l_元のエクセルの列数 As Integer = skData.PrmGet(str基礎単価変換定義, "元のエクセルの列数", ControlChars.NewLine)
		Dim l_一世代の列数 As Integer = skData.PrmGet(str基礎単価変換定義, "セル結合の結果の列数", ControlChars.NewLine)

		Dim str基準セル文字 As String = skData.PrmGet(str基礎単価変換定義, "基準セル文字", ControlChars.NewLine).Trim
		Dim l_基準セル以降の罫線数 As Integer = skData.PrmGet(str基礎単価変換定義, "基準セル文字以降罫線数", ControlChars.NewLine)
		Dim strタイトル基準文字 As String = skData.PrmGet(str基礎単価変換定義, "タイトル基準文字", ControlChars.NewLine).Trim
		Dim lタイトル以降の罫線数 As Integer = skData.PrmGet(str基礎単価変換定義, "タイトル以降罫線数", ControlChars.NewLine)
		Dim lデータ行終わりの罫線数 As Integer = skData.PrmGet(str基礎単価変換定義, "データ行罫線数", ControlChars.NewLine)
		Dim str固定キー項目 As String = skData.PrmGet(str基礎単価変換定義, "固定キー項目", ControlChars.NewLine).Trim
		Dim str備考項目番号 As String = skData.PrmGet(str基礎単価変換定義, "備考項目", ControlChars.NewLine).Trim
		Dim strタイトル項目 As String = skData.PrmGet(str基礎単価変換定義, "タイトル項目", ControlChars.NewLine).Trim
		Dim str年月 As String = skData.PrmGet(str基礎単価変換定義, "年月", ControlChars.NewLine).Trim
		Dim ファイルパス As String = skData.PrmGet(str基礎単価変換定義, "ファイルパス", ControlChars.NewLine)
		' The output sits beside the workbook with its extension swapped. For example, C:\d\a.xlsx
		' gives C:\d\a.txt.
		Dim ファイルパス_csv As String = skData.skReplace(ファイルパス, IO.Path.GetExtension(ファイルパス), ".txt")


		TextBlock_実行状況_ファイル.Text = "実行ファイル:" & ファイルパス
		DoEvents()

		Dim oExcelRange As Microsoft.Office.Interop.Excel.Range
		Dim myWorksheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
		Dim myBorder As Microsoft.Office.Interop.Excel.Border = Nothing
		' A separate hidden Excel instance, released in the Finally block whatever happens.
		Dim ExcelAPP As New Microsoft.Office.Interop.Excel.Application
		Dim ExcelBook As Object = Nothing
		ExcelAPP.Visible = False

		'//============================================================
		'// Office.Interop.Excel.Rangeを委譲する。
		'//============================================================
		Dim comMershal As New FenleTra.Common.Runtime.Mershal
		Dim clsExcel As New FenleTra.Common.SkExcel

		'//============================================================
		'// 変換定義から罫線がタイトルに関するもの・年月に関するもの・備考に関するものは
		'// そのほかの項目に比べて 数が少ないので辞書に格納する。
		'// その他の項目は、罫線でタイトルに関するものを確認して項目ごとに格納する。
		'// なにしろ数も多いし、セルの結合があるし、一筋縄にはいかない。
		'//============================================================

		Dim pa_項目val As New Dictionary(Of String, String)
		Dim strTitle() As String = {}
		' A value of -1 takes the titles from the definition's タイトル項目, split on "[,]". The
		' border-based title scan is then skipped, and data starts at row 1.
		If lタイトル以降の罫線数 = -1 Then
			strTitle = Split(strタイトル項目, "[,]")
		End If

		Try
			ExcelBook = ExcelAPP.Workbooks.Open(ファイルパス)

			'//============================================================
			'//// シートをめぐる（開始～終了）
			'//============================================================
			Dim strModeシート As String = "sheet"
			' Sheets are visited in workbook order. A sheet whose name, with strModeシート removed,
			' is not numeric or falls outside the range is skipped. With 開始シート=2 and 終了シート=5,
			' sheet3 is processed and sheet7 is skipped.
			For Each myWorks In ExcelBook.Sheets

				'//------------------------------------------------------------
				'// シートをめぐる（開始～終了）
				'//------------------------------------------------------------
				TextBlock_実行状況_シート.Text = "実行ページ:" & myWorks.name & "  開始ページ：" & l_開始ページnoの指定 & "  終了ページ：" & l_終了ページnoの指定
				DoEvents()

				' Title text collected per item number, where the index is the count of black
				' right borders seen so far on the row.
				Dim i_val(100) As String

				Dim i項目番号_開始基準 = -1
				Dim i開始行no = -1
				Dim i_本来ないがデータの最終行no = -1
				If Not IsNothing(myWorks.name) AndAlso IsNumeric(skData.skReplace(myWorks.name, strModeシート, "")) Then
					Dim lWorkval As Integer
					lWorkval = skData.skReplace(myWorks.name, strModeシート, "")
					If lWorkval < l_開始ページnoの指定 OrElse lWorkval > l_終了ページnoの指定 Then
						Continue For
					End If

					If Not String.IsNullOrWhiteSpace(str基準セル文字) Then
						Dim l開始行na = l_ブック内一世代の行数
						' Scans row by row, left to right, over the first 元のセル単位の行数 rows and
						' 元のエクセルの列数 columns. The first cell containing 基準セル文字 fixes the start row.
						' If there is no match, the sheet is skipped.
						For row開始行na = 1 To l開始行na
							Dim l開始列na = l_元のエクセルの列数
							For col開始列na = 1 To l開始列na
								Dim strCol開始列na As String = clsExcel.ExcelColNotoChr(col開始列na)
								oExcelRange = myWorks.range(strCol開始列na & Trim(row開始行na))
								If Not IsNothing(oExcelRange.Value) AndAlso oExcelRange.Value.ToString.Contains(str基準セル文字) Then
									i項目番号_開始基準 = col開始列na
									i開始行no = row開始行na
									Exit For
								End If
							Next
							If i項目番号_開始基準 > -1 Then
								Exit For
							End If
						Next
						If i項目番号_開始基準 = -1 Then
							Continue For
						End If
					Else
						' With no reference text, the title scan begins at row 1.
						i開始行no = 0
					End If

					Dim c = 0
					'//============================================================
					'// 年月に関する処理
					'//============================================================
					If lタイトル以降の罫線数 > -1 Then
						' c counts column-A bottom borders across rows and is not reset per row.
						' Rows are skipped until c reaches タイトル以降罫線数, and only that row's cells
						' become titles.
						For row年月部 = i開始行no + 1 To l_ブック内一世代の行数
							Dim str年月部 = ""
							Dim i年月 As Integer = 0
							For col年月部 = 1 To l_元のエクセルの列数
								Dim ec年月 As Integer = col年月部

								Dim str開始列年月 As String = clsExcel.ExcelColNotoChr(col年月部)
								oExcelRange = myWorks.range(str開始列年月 & Trim(row年月部))

								' The column loop jumps to the merged area's last column, so one
								' merged title counts once. oExcelRange still refers to the first
								' cell, so its right border is tested.
								If oExcelRange.MergeCells = True Then
									Dim c開始no年月 = -1
									Dim r開始no年月 = -1
									エクセルRange範囲(oExcelRange, 0, 0, c開始no年月, r開始no年月)
									col年月部 = c開始no年月
								End If

								If oExcelRange.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).ColorIndex = 1 Then
									'  罫線が黒色の場合、項目の区切り
									i年月 += 1
								End If

								If ec年月 = 1 AndAlso oExcelRange.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).ColorIndex <> 2 Then
									'//　罫線がある場合、タイトル行の数。
									c += 1
									If c < lタイトル以降の罫線数 Then
										Exit For
									Else
										' Marks the row where the border count is reached, which
										' turns on title collection for the rest of this row.
										If i_本来ないがデータの最終行no < 1 AndAlso c = lタイトル以降の罫線数 Then
											i_本来ないがデータの最終行no = row年月部
										End If
									End If

								End If

								'//============================================================
								'// ◆ 項目データは必ずA列には存在するので、出力する内容は「Col1」である。
								'//============================================================
								Dim str文字 As String = 空白除去(oExcelRange.Value)

								'//============================================================
								'// タイトルをまとめる
								'//============================================================
								If i_本来ないがデータの最終行no > 0 Then
									' Text from several cells belonging to one item is joined with
									' ":".
									If Not String.IsNullOrWhiteSpace(i_val(i年月)) AndAlso Not String.IsNullOrWhiteSpace(str文字) Then
										i_val(i年月) &= ":"
									End If
									i_val(i年月) &= str文字
									i_本来ないがデータの最終行no = row年月部
								End If

								'//============================================================
								'// タイトルを取得し終わったら次にすすむ
								'//============================================================
								If c = lタイトル以降の罫線数 AndAlso i年月 = l_一世代の列数 Then
									Exit For
								End If

							Next

							'//------------------------------------------------------------
							'// 年月部にだけ罫線がある場合
							'// タイトル部が終了した。
							'// データの最終行に当たる。
							'//------------------------------------------------------------
							If c = lタイトル以降の罫線数 Then
								Dim strタイトル連結 = ""
								For index As Integer = 1 To i年月
									If index > 1 Then
										strタイトル連結 &= "[,]"
									End If
									strタイトル連結 &= i_val(index)
								Next
								strTitle = Split(strタイトル連結, "[,]")
								i_本来ないがデータの最終行no = row年月部
								Exit For
							End If
						Next
						' A sheet without a title row produces no data.
						If i_本来ないがデータの最終行no = -1 Then
							Continue For
						End If
					Else
						i_本来ないがデータの最終行no = 0
					End If

					'//============================================================
					'// データに関する処理
					'//============================================================
					Dim d_val(100) As String
					c = 0

					' d_val is not cleared per row, so a record spread over several rows builds up
					' cell by cell. It is emitted and reset only on a row whose column-A bottom
					' border is black.
					For row = i_本来ないがデータの最終行no + 1 To l_ブック内一世代の行数
						c = 0
						Dim str行項目名 As String = ""
						Dim i列 As Integer = 0

						Dim str_ex列 As String = ""
						For col = 1 To l_元のエクセルの列数

							Dim ec As Integer = col
							str_ex列 = clsExcel.ExcelColNotoChr(col)
							oExcelRange = myWorks.range(str_ex列 & Trim(row))

							'  行の終わりの罫線（タイトル行の数）
							If col = 1 AndAlso oExcelRange.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).ColorIndex = 1 Then
								c += 1
							End If
							' Cells between two black right borders are joined into one item.
							' Merged cells give a single value because the loop jumps past their
							' area.
							Dim strVal As String = 空白除去(oExcelRange.Value)
							str行項目名 &= strVal

							'//------------------------------------------------------------
							'// セルが結合している場合、次のセルは値を持たないので、colを加算し、同じ名前の列名にする。
							'// colがプラスされるのでcol = Cells(・)のものをプラスされたcolをColに直して記述しなければならない。
							'//------------------------------------------------------------
							If oExcelRange.MergeCells = True Then
								Dim c開始no項目 = -1
								Dim r開始no項目 = -1
								エクセルRange範囲(oExcelRange, 0, 0, c開始no項目, r開始no項目)
								col = c開始no項目
								str_ex列 = clsExcel.ExcelColNotoChr(col)
								oExcelRange = myWorks.range(str_ex列 & Trim(row))
							End If
							If oExcelRange.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).ColorIndex = 1 Then
								'  罫線が黒色の場合、項目の区切り
								i列 += 1
								d_val(i列) &= str行項目名
								str行項目名 = ""
							End If

							' Only warns and keeps going. Later indexing still uses strTitle's
							' length.
							If strTitle.Count < i列 Then
								System.Windows.Forms.MessageBox.Show("罫線の判定が不正です　シート=" & myWorks.name & ":行=" & row & ":Col=" & ec & ":項目No=" & i列)
							End If

							'//------------------------------------------------------------
							'// データ行の終わり
							'//　また最下の線にきた場合の処理も必要
							'//------------------------------------------------------------
							If i列 = l_一世代の列数 AndAlso lデータ行終わりの罫線数 = c Then

								Dim strタイトル値 As String = ""
								Dim str出力キー As String = ""
								Dim str区切り As String = "[:]"

								'//------------------------------------------------------------
								'// キーを取得する
								'//------------------------------------------------------------
								For title行番号 = 1 To strTitle.Count
									If str備考項目番号.Contains("[" & strTitle(title行番号 - 1) & "]") Then
										str区切り &= d_val(title行番号)
									End If
								Next

								'//------------------------------------------------------------
								'// 年月,固定需要部分のタイトルを取得する
								'//------------------------------------------------------------
								For title行番号 = 1 To strTitle.Count
									If str備考項目番号.Contains("[" & strTitle(title行番号 - 1) & "]") Then

									ElseIf str固定キー項目.Contains("[" & strTitle(title行番号 - 1).Trim & "]") Then
										If Not String.IsNullOrWhiteSpace(strタイトル値) Then strタイトル値 &= "[:]"
										strタイトル値 = strタイトル値 & d_val(title行番号)
									Else
										'//---------------------------------------------
										'// キー部分には、シート内でも、基礎単価の属性ごと（ex.30坪台 41坪台)でもタイトルが一致する項目とシートごとに異なるタイトルを設定する項目とがる。
										'//　固定キー項目に入っていないタイトルは異なるシートでは異なるタイトルが設定されているものなので、
										'//　一世代の行数の下のタイトルをキーに再設定する。
										'//　タイトルの違いを問わず、Col、Rowは同じなので、２世代目のタイトルを取得できればよい。
										'//----------------------------------------------
										Dim strタイトルkeyv As String = ""

										If strTitle.Count < i列 Then
											System.Windows.Forms.MessageBox.Show("タイトルの取得数がデータより少ないので処理できません。シート=" & myWorks.name & ":行=" & row & ":Col=" & ec & ":項目No=" & i列)
											strタイトルkeyv = strタイトル値 & "[:]" & strTitle(title行番号 - 1)
										Else
											strタイトルkeyv = strタイトル値 & "[:]" & strTitle(title行番号 - 1)
										End If

										' Example: titles K, P, R with 固定キー項目 "[K]" and 備考項目
										' "[R]", and cells k, p, r. This adds key "k[:]P" with
										' value "p[:]r[:]" plus the sheet name. If the key already
										' exists from an earlier sheet or row, the earlier entry
										' wins.
										If Not String.IsNullOrWhiteSpace(strタイトル値) Then
											If Not pa_項目val.ContainsKey(strタイトルkeyv) Then
												pa_項目val.Add(strタイトルkeyv, d_val(title行番号) & str区切り & "[:]" & myWorks.name)
											End If
										End If
										c = 0

									End If
								Next
								' Clears the accumulated items so the next record starts empty.
								ReDim d_val(100)
								Exit For
							ElseIf lデータ行終わりの罫線数 = c AndAlso i列 = l_一世代の列数 Then
								Exit For
							End If
						Next

						' c here is this row's column-A border count, or 0 after a record was
						' emitted. Matching データ行数 ends the scan of this sheet.
						If c = l_データ行数 Then Exit For

					Next

				End If

			Next

			'//============================================================
			'// 出力
			'//============================================================
			Dim encSJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
			' Overwrites any existing file of the same name.
			Dim sw As New System.IO.StreamWriter(ファイルパス_csv, False, encSJIS)

			Dim arrキー値() As String

			Dim str As String = ""

			'//============================================================
			'//------------------------------------------------------------
			'// タイトル用の行を作成し、出力する
			'//------------------------------------------------------------
			'//============================================================
			If strTitle.Count > 0 Then
				sw.Write("対象年月" & vbTab)
				For Each strtitlework In strTitle
					sw.Write(clsFile.EncloseDoubleQuotesIfNeed(strtitlework, vbTab))
				Next
				sw.Write(vbNewLine)
			End If

			'//============================================================
			'//------------------------------------------------------------
			'// データ行を出力する
			'//------------------------------------------------------------
			'//============================================================
			For Each kvp In pa_項目val
				arrキー値 = Split(kvp.Key, "[:]")
				sw.Write(str年月 & vbTab)
				For Each str値 In arrキー値
					sw.Write(clsFile.EncloseDoubleQuotesIfNeed(str値, vbTab))
				Next
				arrキー値 = Split(kvp.Value, "[:]")
				For Each str値 In arrキー値
					sw.Write(clsFile.EncloseDoubleQuotesIfNeed(str値, vbTab))
				Next
				sw.Write(vbNewLine)
			Next

			sw.Close()
			' Lets the caller list this path in its summary.
			str出力ファイルパス = ファイルパス_csv

			ExcelAPP.DisplayAlerts = False
			ExcelBook.Close
			ExcelAPP.DisplayAlerts = True
			ExcelAPP.Quit()

			comMershal.ReleaseComObject(oExcelRange)
			comMershal.ReleaseComObject(ExcelBook)
			comMershal.ReleaseComObject(ExcelAPP)

			Return True

		Catch ex As Exception
			System.Windows.Forms.MessageBox.Show(ex.StackTrace)
			Try
				ExcelAPP.DisplayAlerts = False
				If Not IsNothing(ExcelBook) Then ExcelBook.Close(False)
			Catch
			End Try
			Try
				ExcelAPP.Quit()
			Catch
			End Try
			Return False
		Finally
			If Not IsNothing(oExcelRange) Then
				comMershal.ReleaseComObject(oExcelRange)
			End If
			If Not IsNothing(ExcelBook) Then comMershal.ReleaseComObject(ExcelBook)
			If Not IsNothing(ExcelAPP) Then
				comMershal.ReleaseComObject(ExcelAPP)
			End If
		End Try

	End Function

	''' <summary>
	''' For a merged range, walks every cell of MergeArea, takes each address with "$" removed (for
	''' example "B3"), and splits it into column and row numbers. intCol1 gets the smallest column,
	''' intCol2 the largest column, and intRow2 the largest row. An unmerged range leaves all
	''' arguments untouched. The callers in this class pass literals for the first two and use the
	''' column returned in intCol2.
	''' </summary>
	Private Sub エクセルRange範囲(
	 Range1 As Microsoft.Office.Interop.Excel.Range,
 ByRef intCol1 As Integer,
 ByRef intRow1 As Integer,
Optional ByRef intCol2 As Integer = 0,
Optional ByRef intRow2 As Integer = 0)


		Dim clsExcel As New FenleTra.Common.SkExcel

		If Range1.MergeCells = True Then
			Dim Col開始 = -1
			Dim Row開始 = -1
			Dim Col終 = -1
			Dim Row終 = -1
			Dim Col作業 = -1
			Dim Row作業 = -1
			For Each mycell In Range1.MergeArea
				clsExcel.ExcelColRowBunkatu(skData.skReplace(mycell.Address, "$", ""), Col作業, Row作業)
				If Col終 < Col作業 Then
					Col終 = Col作業
				End If
				If Row終 < Row作業 Then
					Row終 = Row作業
				End If
				If Col開始 = -1 OrElse Col開始 > Col作業 Then
					Col開始 = Col作業
				End If
				If Row開始 = -1 OrElse Row開始 < Row作業 Then
					Row開始 = Row作業
				End If
			Next
			intCol1 = Col開始
			intRow1 = Row開始
			intCol2 = Col終
			intRow2 = Row終
		End If

	End Sub

	''' <summary>
	''' Normalises cell text for comparison and output. Half- and full-width spaces are removed, a
	''' CRLF becomes one space, stray CR and LF are dropped, and the result is widened and
	''' upper-cased. Nothing gives "".
	''' </summary>
	Private Function 空白除去(str文字列 As String) As String
		If IsNothing(str文字列) Then Return ""
		str文字列 = skData.skReplace(str文字列, " ", "")
		str文字列 = skData.skReplace(str文字列, "　", "")
		str文字列 = skData.skReplace(str文字列, vbNewLine, " ")
		str文字列 = skData.skReplace(str文字列, vbCr, "")
		str文字列 = skData.skReplace(str文字列, vbLf, "")

		Return StrConv(StrConv(str文字列, VbStrConv.Wide), VbStrConv.Uppercase)
	End Function

	''' <summary>
	''' Pushes a nested dispatcher frame and queues a Background-priority callback that ends it.
	''' Work queued at higher priority, such as repainting the status text, runs before control
	''' returns to the caller.
	''' </summary>
	Private Sub DoEvents()
		Dim Nest As New System.Windows.Threading.DispatcherFrame
		Dim Cb As New System.Windows.Threading.DispatcherOperationCallback(
			Function(obj As Object)
				CType(obj, System.Windows.Threading.DispatcherFrame).Continue = False
				Return Nothing
			End Function)
		System.Windows.Threading.Dispatcher.CurrentDispatcher.BeginInvoke(System.Windows.Threading.DispatcherPriority.Background, Cb, Nest)
		System.Windows.Threading.Dispatcher.PushFrame(Nest)
	End Sub

End Class
