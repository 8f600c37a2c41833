' Prepares and opens the E060F dialog, then reads back what the user entered. E060Sho copies the
' tool and user IDs from the calling form and picks a default category from the text of that
' form's selected tab. It also fills the group text and the date format, and then shows the dialog
' modally. E060Fun copies the dialog's choices into the form's fields, but only when it was not
' cancelled and has unsaved changes. It returns True when the category or group is missing.
Imports FarPoint.Win.Spread
Public Module E060B

	Public Sub E060Sho(ByRef E060F As E060F, ByRef frm As Object, ByRef strMode As String)
		
		Dim strNen As String = ""
		Dim shtTab As Short
		Dim cldrW As System.Globalization.JapaneseCalendar = _
		New System.Globalization.JapaneseCalendar()
		Dim clsWM As System.Globalization.CultureInfo = _
		New System.Globalization.CultureInfo("ja-JP")
		Dim dtW As Date
		
		Call PBar(CShort(-1), 3, strMode & " 起動中")
		Call PBar(CShort(4), 0, "")
		
		' When the saved location equals an empty Point, the dialog is centered on screen instead.
		If My.Settings.E060F_Location = New System.Drawing.Point Then
			E060F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		End If
		
		E060F.Icon = My.Resources.ico1001
		Call Font_Size(E060F)
		
		E060F.Label1.Text = strMode
		
		Call PBar((4), (0), ("")) '** ﾌﾟﾛｸﾞﾚｽﾊﾞｰ表示 ***
		
		E060F.intTool = frm.intTool
		E060F.lngUID = frm.lngUID
		
		'***** タブ名取得 *****
		shtTab = frm.VSIT(0).SelectedIndex
		' The index comes from frm.VSIT(0) but is used on frm.TabControl1, so both must keep the
		' same page order.
		strNen = frm.TabControl1.TabPages(shtTab).Text
		
		'** 既定値：施工中 **
		If strNen.IndexOf("施工中") > -1 Then
			E060F.RadioButton2.Checked = True
			E060F.ComboBox1.Text = Today.ToLongDateString & E060F.RadioButton2.Text
		ElseIf strNen.IndexOf("施工計画") > -1 Then
			' Matching is by substring: a tab text such as "施工計画一覧" selects RadioButton3, and text
			' with neither word falls through to RadioButton4.
			E060F.RadioButton3.Checked = True
			E060F.ComboBox1.Text = Today.ToLongDateString & E060F.RadioButton3.Text
		Else
			E060F.RadioButton4.Checked = True
			E060F.ComboBox1.Text = Today.ToLongDateString & E060F.RadioButton4.Text
		End If
		
		'** 既定値：更新 **
		
		E060F.RadioButton5.Checked = True
		
		'** 既定値：日付 **

		E060F.DateTimePicker1.Value = Today
		E060F.DateTimePicker1.Format = DateTimePickerFormat.Custom

		If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then '和暦表示の場合

			clsWM.DateTimeFormat.Calendar = cldrW
			clsWM.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
			dtW = E060F.DateTimePicker1.Value
			' Today's era and two-digit year become fixed text, and the setting from index 5 on is
			' appended, so the setting needs at least five characters.
			E060F.DateTimePicker1.CustomFormat = _
			dtW.ToString("gg yy", clsWM) & _
			My.Settings.S100F_date_format.Substring(5)

		Else 'すでに西暦だった場合

			E060F.DateTimePicker1.CustomFormat = My.Settings.S100F_date_format

		End If

		Call PBar((4), (0), ("")) '** ﾌﾟﾛｸﾞﾚｽﾊﾞｰ表示 ***
		Call PBar((1), (0), ("")) '** ﾌﾟﾛｸﾞﾚｽﾊﾞｰ表示 ***

		' Blocks until the dialog closes.
		E060F.ShowDialog()
		
	End Sub
	
	'========================================================================================
	'   関 数 名  : E060Fun
	'   機能説明  : 入力内容の確認と取得
	'   戻    値  : 
	'   引    数  : 
	'   備    考  : 
	'========================================================================================
	Public Function E060Fun(ByRef frm As E060F) As Boolean
		
		' 処理キャンセル       => frm.intCancel = -1
		'
		' 変更フラグ           => frm.intChange = 0  , 変更無し         , 0 OK
		'                         frm.intChange = -1 , 変更有り(未保存) , 0 OK
		'                         frm.intChange = 1  , 変更有り(保存済) , A OK
		'
		
		If frm.intCancel = 0 AndAlso frm.intChange = -1 Then
			
			'***** 例外チェック *****
			' 区分
			If frm.RadioButton1.Checked = True Then              ' その他
				' If none of RadioButton1 to 4 is checked, intKub and strTab keep their previous
				' values.
				frm.intKub = 0
				frm.strTab = frm.TextBox1.Text
			ElseIf frm.RadioButton2.Checked = True Then          ' 施工中
				frm.intKub = 1
				frm.strTab = frm.RadioButton2.Text
			ElseIf frm.RadioButton3.Checked = True Then          ' 施工予定
				frm.intKub = 2
				frm.strTab = frm.RadioButton3.Text
			ElseIf frm.RadioButton4.Checked = True Then          ' センター、完成
				frm.intKub = 3
				frm.strTab = frm.RadioButton4.Text
			End If
			
			' 区分表示がなぜかない
			If frm.strTab.Length = 0 Then
				MessageBox.Show("区分の指定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				' True marks a failed check. False is returned on success and also when the dialog
				' was cancelled or left unchanged.
				Return True
			End If
			
			' グループ取得
			frm.strGroup = frm.ComboBox1.Text
			If frm.strGroup.Length = 0 Then
				MessageBox.Show("グループの指定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Return True
			End If
			
			' 項目名１：ComboBox2 / 項目名１：ComboBox3 / 項目名２：ComboBox4
			frm.str011 = frm.ComboBox2.Text
			frm.str012 = frm.ComboBox3.Text
			frm.str021 = frm.ComboBox4.Text
			
			If frm.RadioButton5.Checked = True Then
				' If neither RadioButton5 nor RadioButton6 is checked, int021 is left as it was.
				frm.int021 = 0            ' 更新
			ElseIf frm.RadioButton6.Checked = True Then
				frm.int021 = 1            ' 追加
			End If
			
			frm.dat010 = frm.DateTimePicker1.Value
			
		End If
		
		Return False
		
	End Function
	
End Module
