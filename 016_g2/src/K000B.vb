' Imports external estimation data ("GI") and photo-management data ("FJ") through the FX data
' operators, writing the related paths and dates into the `t_0020` row keyed by `tin000 =
' frm.intTool + 10` and `int000 = frm.lngUID`. `K000_GI` reads the stored base path, builds a
' `Scripting.Dictionary` of parameters chosen by form name and numeric mode code, and has
' `DataOperator_GI` fill an `XDocument`. That document is saved to a temp XML file, reloaded as a
' `DataSet` and passed to a per-form importer, after which `K000_GIUpd` writes the dictionary
' values back. `K000_FJ` and `K000_FJUpd` follow the same path for photos and return the selected
' file paths, while `K000_FJMnu` sets a control's visibility from the same row. `Option Strict
' Off` lets `frm` be late-bound for `intTool`, `lngUID`, `Name` and `TabControl1`.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Xml.Linq
Imports System.Data
Imports ADODB
Imports System.IO
Imports System.Reflection
Module K000B
	'=========================================================================================
	'　機能：[基本情報]データ取込み
	'　引数：frmName        - フォーム オブジェクト
	'　　　：blnStart       - 開始時点
	'　　　：strNo          - 工種コード
	'　戻値：True           - 成功
	'　　　：False          - 取込みを中断
	'=========================================================================================
	Public Function K000_GI(ByRef frm As Object, ByRef blnStart As Boolean, ByRef strNo As String) As Boolean
		' Any exception, including a failed late-bound member on `frm` or a non-numeric `strNo` in
		' `CShort`, ends in the outer `Catch`, which logs code 4 and returns `False`.
		Try
			Dim ASM As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
			Dim DO_GI As FX.DataOperator_GI = New FX.DataOperator_GI
			' `blnStart` is `ByRef` and gates the import. When it is `True`, the import runs only
			' if `ApplicationSetUpState` is `True`, and the caller then sees it cleared to
			' `False`. When the setup state is `False`, the function returns `False` without
			' importing.
			If blnStart Then
				'---処理開始
				If DO_GI.ApplicationSetUpState Then
					blnStart = False
				End If
			End If
			If Not blnStart Then
				Dim xd As XDocument = New XDocument
				Dim strBasicPath As String = ""
				' `intConstNo`, `intCalcNo` and `dt` start as -1, -1 and the current time and go
				' into the dictionary; whatever the dictionary holds for them after import is
				' written to `int010`, `int011` and `dat010` by `K000_GIUpd`.
				Dim intConstNo As Integer = -1
				Dim dt As Date = Now
				Dim intCalcNo As Integer = -1
				Dim strXmlType As String = Nothing
				Dim intDataSpan As Integer = 0
				Dim bln010 As Boolean = False
				Dim bln012 As Boolean = False
				Dim rs1 As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
				Dim ADODB_ARYRecordset(1) As ADODB.Recordset
				Dim strSQL As String
				'---工事データセット
				strSQL = ModuB.SQL_SELECT_FROM("t_0020")
				' `+` binds before `&`, so the number is added first; for `intTool` = 1 the clause
				' reads `tin000 = 11`.
				strSQL = strSQL + " WHERE tin000 = " & frm.intTool + 10
				strSQL = strSQL + " AND int000 = " & frm.lngUID
				' A forward-only, read-only cursor is enough because the row is only read here. An
				' empty result returns `False` without logging, and a failed open logs code 2.
				If rs1.Open(My.MySettings.Default.ADODB_ConnectionClass, ADODB_ARYRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
					Try
						'---EOFでない場合
						If Not ADODB_ARYRecordset(1).BOF And Not ADODB_ARYRecordset(1).EOF Then
							'---NULLでない場合
							If Not IsDBNull(ADODB_ARYRecordset(1).Fields("tex010").Value) Then
								' `tex010` holds the base database path; a null value leaves it as
								' an empty string, which is still passed on in the dictionary.
								strBasicPath = ADODB_ARYRecordset(1).Fields("tex010").Value
							End If
						Else
							Return False
						End If
					Catch ex As Exception
						Log(1, ex.Message, EventLogEntryType.Error)
						Return False
					Finally
						' The `Finally` closes the recordset on every exit, including the `Return
						' False` statements inside the `Try`.
						rs1.Close(ADODB_ARYRecordset(1))
					End Try
				Else
					Log(2, rs1.Exception, EventLogEntryType.Warning)
					Return False
				End If

				' When `Special_operation` is set and `Get_Data` returns a non-empty value for the
				' key "積算より" plus the code, that value replaces `strNo`. For example, code "3"
				' looks up "積算より3". Because `strNo` is `ByRef`, the caller sees the mapped code.
				If Len(Special_operation) <> 0 Then
					If Len(Get_Data(Special_operation, "積算より" & strNo)) <> 0 Then
						strNo = Get_Data(Special_operation, "積算より" & strNo)
					End If
				End If

				' `Scripting.Dictionary.Add` raises an error on a duplicate key, so each path
				' below adds "指定階層" at most once. The branches further down read these same keys
				' back by index.
				Dim dic As Scripting.Dictionary
				dic = New Scripting.Dictionary
				With dic
					.Add("データベースパス", strBasicPath)
					.Add("工事No", intConstNo)
					.Add("作成日", dt)
					.Add("積算No", intCalcNo)
					' The form name selects the XML type and the extra keys. Any other name leaves
					' `strXmlType` as `Nothing`, which is still added as "XMLタイプ".
					Select Case frm.Name
						Case "E100F"                                        '鋼橋（上部）
							strXmlType = "FX_kihon"
						Case "E300F", "E400F"                               '鋼橋（下部）PC上部　'2018/06/20 add-end
							strXmlType = "G2_meisai"

							Select Case CShort(strNo)
								' Codes 1, 5, 6, 7, 15 and 3, 8, 9 add no extra keys; only the
								' four common keys and the XML type are sent.
								Case 1, 5, 6, 7, 15
									'新規、更新、連続更新
								Case 2, 4, 11, 12, 101
									'表で入力している積算より明細取込は連続更新も含む
									Select Case CShort(strNo)
										Case 2                              '明細書貼付け
											intDataSpan = 4
											.Add("指定階層", intDataSpan)
											.Add("経費明細", bln012)
										Case 4                              '明細書貼付け(内訳別取込)
											' For code 4 the depth depends on `Database_District`:
											' 87 gives 5 and 89 gives 4, while 86, 88 and any
											' other value leave it at 0. Code 4 does not add
											' "経費明細".
											Select Case Database_District
												Case 86
												Case 87
													intDataSpan = 5
												Case 88
												Case 89 ' 開発
													intDataSpan = 4
											End Select
											.Add("指定階層", intDataSpan)
										Case 11
											intDataSpan = 3
											.Add("指定階層", intDataSpan)
											.Add("経費明細", bln012)
										Case 12
											intDataSpan = 3
											.Add("指定階層", intDataSpan)
										Case 101                            '単価変更
											intDataSpan = 2
											.Add("指定階層", intDataSpan)
									End Select
								Case 3, 8, 9
									'全面変更

								Case 10, 13
									Select Case CShort(strNo)
										Case 10                             '標準頁
											intDataSpan = 0
										Case 13                             '明細書貼付け(頁を変更)
											intDataSpan = 3
									End Select
									' Code 10 sends depth 0 and code 13 sends depth 3, each under
									' the same key.
									.Add("指定階層", intDataSpan)
							End Select
						Case "F100F"                                        '仮設材計算
							strXmlType = "G2_meisai"
							intDataSpan = 5
							.Add("指定階層", intDataSpan)
							.Add("特別単価表", bln010)
							.Add("経費明細", bln012)
					End Select
					.Add("XMLタイプ", strXmlType)
				End With
				' `DataGet` fills `xd` from the dictionary parameters; a `False` result logs code
				' 3 and aborts the import.
				If DO_GI.DataGet(xd, dic) Then
					PBar(-1, 4, "設計書 読込中")
					PBar(4, 0, "")
					' `XDocument.Save` does not create folders, so the temp subfolder named by
					' `GlobB.Manufacturer` and `ProductName` must already exist. The file is
					' overwritten on each run and read back immediately below.
					xd.Save(Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xml")

					Dim Ds As DataSet = New DataSet

					Select Case strXmlType
						Case "FX_kihon"
						Case "G2_meisai"
							' For "G2_meisai" the embedded XSD is loaded before `ReadXml`, so
							' tables and column types follow the schema. If the resource is
							' absent, or for "FX_kihon", `ReadXml` infers the schema from the
							' data.
							If ASM.GetManifestResourceStream(My.Settings.project_id & ".GItoG2_meisai.xsd") IsNot Nothing Then
								Ds.ReadXmlSchema(ASM.GetManifestResourceStream(My.Settings.project_id & ".GItoG2_meisai.xsd"))
							End If
					End Select

					Ds.ReadXml(Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xml")

					' Each form hands the `DataSet` to its own importer. A `False` from any
					' importer returns `False` before `K000_GIUpd` runs, so `t_0020` is left
					' unchanged.
					Select Case frm.Name
						Case "E100F"                                        '鋼橋（上部）
							If K200_GI(frm, Ds) Then

							Else
								Return False
							End If
						Case "E300F", "E400F"                               '鋼橋（下部）PC上部　'2018/06/20 add-end
							Select Case CShort(strNo)
								Case 1, 5, 6, 7, 15
									'新規、更新、連続更新
									Dim strKanniSelect As String = ""       '基本単価選択 追加時のみ使用
									' The code scans open E310F/E410F forms whose `intTab` equals
									' the selected tab index. `strSet` from the last match wins,
									' and with no match an empty selection is passed.
									Dim short_tab As Short = frm.TabControl1.SelectedIndex
									Dim FJ As Object
									For Each FJ In My.Application.OpenForms
										If (FJ.Name = "E310F" Or FJ.Name = "E410F") Then
											If FJ.intTab = short_tab Then
												strKanniSelect = FJ.strSet
											End If
										End If
									Next
									If Not K301_GIPut(frm, Ds, strNo, strKanniSelect, 0) Then
										Return False
									End If
								Case 2, 4, 11, 12, 101
									'明細書貼付け,明細書貼付け(内訳別取込),明細書貼付け(改行追加),明細書貼付け(頁を追加),単価変更
									'表で入力している積算より明細取込は連続更新も含む
									For i As Integer = 0 To dic.Count - 1
										Select Case CType(dic.Keys()(i), String)
											Case "指定階層"
												intDataSpan = CType(dic.Items()(i), Integer)
											Case "経費明細"
												bln012 = CType(dic.Items()(i), Boolean)
										End Select
									Next
									If Not K302_GIPut(frm, Ds, strNo, intDataSpan, bln012, 0) Then
										Return False
									End If
								Case 3, 8, 9
									'全面変更
									If Not K303_GIPut(frm, Ds, strNo, 0) Then
										Return False
									End If
								Case 10, 13
									'標準頁,明細書貼付け(頁を変更)
									For i As Integer = 0 To dic.Count - 1
										Select Case CType(dic.Keys()(i), String)
											Case "指定階層"
												intDataSpan = CType(dic.Items()(i), Integer)
												'指定階層
										End Select
									Next
									If Not K304_GIPut(frm, Ds, strNo, intDataSpan, 0) Then
										Return False
									End If
							End Select
						Case "F100F"                                        '仮設材計算
							' The F100F branch reads back all three values it added: depth 5 and
							' both flags, which stay `False`.
							For i As Integer = 0 To dic.Count - 1
								Select Case CType(dic.Keys()(i), String)
									Case "指定階層"
										intDataSpan = CType(dic.Items()(i), Integer)
									Case "特別単価表"
										bln010 = CType(dic.Items()(i), Boolean)
									Case "経費明細"
										bln012 = CType(dic.Items()(i), Boolean)
								End Select
							Next
							If L100_GIPut(frm, Ds, intDataSpan, bln012, bln010) Then

							Else
								Return False
							End If
					End Select
					' The write-back runs only after the form importer succeeded; its failure
					' still returns `False` even though the import itself has already happened.
					If K000_GIUpd(frm, dic) Then

					Else
						Return False
					End If
					PBar(4, 0, "")
					PBar(1, 0, "")
				Else
					Log(3, "積算データを取得できません。", EventLogEntryType.Error)
					Return False
				End If

			Else
				Return False
			End If
		Catch ex As Exception
			Log(4, ex.Message, EventLogEntryType.Error)
			Return False
		End Try
		Return True
	End Function
	'=========================================================================================
	'　機能：[基本情報]データ取込み
	'　引数：frm           - フォーム オブジェクト
	'　戻値：True          - 成功
	'　　　：False         - 失敗
	'=========================================================================================
	Public Function K000_GIKouDat(ByRef frm As Object) As Boolean
		' Copies from table `t_0032` the first row matching `tin000 = intTool + 20`, `tin001 = 0`,
		' and `int001` equal to 2 and then 3, into new rows of the same table keyed `intTool +
		' 10`. A row is copied only when the column chosen by `i` is non-null. Slot 1 holds a
		' dynamic, optimistic view of the whole table for `AddNew`, and slot 0 is reopened for
		' each source query.
		Dim rs1 As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
		Dim ADODB_ARYRecordset(1) As ADODB.Recordset
		Dim strSQL As String
		Dim ex As Exception
		Dim field As ADODB.Field
		Dim i, shoriNo As Integer
		Dim i_num As Integer = 0
		Dim strName As String
		Dim strTableName As String
		' `j` = 32 formatted with "0000" gives the table name `t_0032` for both the target and
		' source queries.
		Dim j As Integer = 32

		i = 2010
		strTableName = "t_" & VB6.Format(j, "0000")
		strSQL = ModuB.SQL_SELECT_FROM(strTableName)
		If rs1.Open(My.MySettings.Default.ADODB_ConnectionClass,
				ADODB_ARYRecordset(1), strSQL,
				ADODB.CursorTypeEnum.adOpenDynamic,
				ADODB.LockTypeEnum.adLockOptimistic, -1) Then
			Try
				For shoriNo = 2 To 3
					'テーブル名を決定
					strTableName = "t_" & VB6.Format(j, "0000")
					strSQL = ModuB.SQL_SELECT_FROM(strTableName)
					strSQL = strSQL + " WHERE tin000 = " & frm.intTool + 20
					strSQL = strSQL + " AND int000 = " & frm.lngUID
					strSQL = strSQL + " AND tin001 = " & i_num
					strSQL = strSQL + " AND int001 = " & shoriNo

					If rs1.Open(My.MySettings.Default.ADODB_ConnectionClass, ADODB_ARYRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
						Try
							'---EOFでない場合
							If Not ADODB_ARYRecordset(0).BOF And Not ADODB_ARYRecordset(0).EOF Then
								'項目名を決定
								strName = Choose((i \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(i Mod 1000, "000")
								If Not IsDBNull(ADODB_ARYRecordset(0).Fields(strName).Value) Then
									If rs1.AddNew(ADODB_ARYRecordset(1)) Then
										' Fields are copied by name because source and target are
										' the same table. `tin000` is then overwritten, so for
										' `intTool` = 1 a row stored under 21 is copied under 11.
										For Each field In ADODB_ARYRecordset(0).Fields
											ADODB_ARYRecordset(1).Fields(field.Name).Value = ADODB_ARYRecordset(0).Fields(field.Name).Value
										Next
										'pコードを加算
										ADODB_ARYRecordset(1).Fields("tin000").Value = frm.intTool + 10
										If rs1.Update(ADODB_ARYRecordset(1)) Then
											'処理は継続
										Else
											Log(1, rs1.Exception, EventLogEntryType.Warning)
											' `CancelUpdate` discards the pending new row so the
											' target recordset is not left mid-edit before it is
											' closed.
											rs1.CancelUpdate(ADODB_ARYRecordset(1))
											Return False
										End If
									Else
										Log(2, rs1.Exception, EventLogEntryType.Warning)
										Return False
									End If
								End If
							End If
						Catch ex
							Log(3, ex.Message, EventLogEntryType.Error)
							Return False
						Finally
							' The source recordset is closed after every pass, while the outer
							' `Finally` closes the target once the loop ends or fails.
							rs1.Close(ADODB_ARYRecordset(0))
						End Try
					Else
						Log(4, rs1.Exception, EventLogEntryType.Warning)
						Return False
					End If
				Next
			Catch ex
				Log(5, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				rs1.Close(ADODB_ARYRecordset(1))
			End Try
		Else
			Log(6, rs1.Exception, EventLogEntryType.Warning)
			Return False
		End If
		Return True
	End Function
	'=========================================================================================
	'　機能：[基本情報]データ更新
	'　引数：frm           - フォーム オブジェクト
	'　戻値：True          - 成功
	'　　　：False         - 失敗
	'=========================================================================================
	Public Function K000_GIUpd(ByRef frm As Object, ByVal dicPrm As Scripting.Dictionary) As Boolean
		' Writes the dictionary's "データベースパス", "工事No", "作成日" and "積算No" values into `tex010`,
		' `int010`, `dat010` and `int011` of the `t_0020` row; other keys are ignored.
		Dim rs1 As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
		Dim ADODB_ARYRecordset(1) As ADODB.Recordset
		Dim strSQL As String
		Dim i As Integer

		'---工事データセット
		strSQL = ModuB.SQL_SELECT_FROM("t_0020")
		strSQL = strSQL + " WHERE tin000 = " & frm.intTool + 10
		strSQL = strSQL + " AND int000 = " & frm.lngUID
		If rs1.Open(My.MySettings.Default.ADODB_ConnectionClass, ADODB_ARYRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
			Try
				' When no row matches, nothing is written and the method still returns `True`.
				If Not ADODB_ARYRecordset(1).BOF And Not ADODB_ARYRecordset(1).EOF Then
					For i = 0 To dicPrm.Count - 1
						Select Case CType(dicPrm.Keys()(i), String)
							Case "データベースパス"
								ADODB_ARYRecordset(1).Fields("tex010").Value = dicPrm.Items()(i)
							Case "工事No"
								ADODB_ARYRecordset(1).Fields("int010").Value = dicPrm.Items()(i)
							Case "作成日"
								ADODB_ARYRecordset(1).Fields("dat010").Value = dicPrm.Items()(i)
							Case "積算No"
								ADODB_ARYRecordset(1).Fields("int011").Value = dicPrm.Items()(i)
						End Select
					Next
					If rs1.Update(ADODB_ARYRecordset(1)) Then
						'処理は継続
					Else
						Log(1, rs1.Exception, EventLogEntryType.Warning)
						rs1.CancelUpdate(ADODB_ARYRecordset(1))
						Return False
					End If
				End If
			Catch ex As Exception
				Log(2, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				rs1.Close(ADODB_ARYRecordset(1))
			End Try
		Else
			Log(3, rs1.Exception, EventLogEntryType.Warning)
			Return False
		End If
		Return True
    End Function
	'=========================================================================================
	'　機能：[基本情報]データ取込み
	'　引数：frmName        - フォーム オブジェクト
	'　　　：blnStart       - 開始時点
	'　　　：blnMode        - True:写真管理データから写真ファイル取込み　False:写真ファイルの取込み
	'　　　：strSelect      - 写真管理データのファイル名一覧
	'　戻値：True           - 成功
	'　　　：False          - 取込みを中断
	'=========================================================================================
	Public Function K000_FJ(ByRef frm As Object, ByRef blnStart As Boolean, ByRef blnMode As Boolean, ByRef strSelect As String) As Boolean
		' Follows the same flow as `K000_GI` for photo data. `strSelect` is `ByRef` and receives
		' the paths of the selected photos, appended to whatever it already held.
		Try
			Dim ASM As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
			Dim DO_FJ As FX.DataOperator_FJ = New FX.DataOperator_FJ
			If blnStart Then
				'---処理開始
				If DO_FJ.ApplicationSetUpState Then
					blnStart = False
				End If
			End If
			If Not blnStart Then
				Dim xd As XDocument = New XDocument
				Dim strBasicPath As String = ""
				Dim dtCreatedDate As Date = Now
				Dim dic As Scripting.Dictionary
				Dim rs1 As ADODB_Processing.Recordset
				Dim ADODB_ARYRecordset(1) As ADODB.Recordset
				Dim strSQL As String
				Dim ex As Exception
				' Only when `blnMode` is `True` are the stored photo path (`tex012`) and date
				' (`dat012`) loaded. Otherwise an empty path and the current time are sent to
				' `DataGet`.
				If blnMode Then
					'写真管理データから写真ファイル取込み
					'---[基本情報]データセット
					rs1 = New ADODB_Processing.Recordset
					strSQL = ModuB.SQL_SELECT_FROM("t_0020")
					strSQL = strSQL + " WHERE tin000 = " & frm.intTool + 10
					strSQL = strSQL + " AND int000 = " & frm.lngUID
					If rs1.Open(My.MySettings.Default.ADODB_ConnectionClass, ADODB_ARYRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
						Try
							'---EOFでない場合
							If Not ADODB_ARYRecordset(1).BOF And Not ADODB_ARYRecordset(1).EOF Then
								'---NULLでない場合
								If Not IsDBNull(ADODB_ARYRecordset(1).Fields("tex012").Value) Then
									strBasicPath = ADODB_ARYRecordset(1).Fields("tex012").Value
								End If
								'---NULLでない場合
								If Not IsDBNull(ADODB_ARYRecordset(1).Fields("dat012").Value) Then
									dtCreatedDate = ADODB_ARYRecordset(1).Fields("dat012").Value
								End If
								'---データが取得できない場合
							Else
								Return False
							End If
						Catch ex
							Log(1, ex.Message, EventLogEntryType.Error)
							Return False
						Finally
							rs1.Close(ADODB_ARYRecordset(1))
						End Try
					Else
						Log(2, rs1.Exception, EventLogEntryType.Warning)
						Return False
					End If
				End If
				dic = New Scripting.Dictionary
				With dic
					.Add("データベースパス", strBasicPath)
					.Add("作成日", dtCreatedDate)
					' The XML type is always "G2_fhoto" here, and `ReadXml` below infers the
					' schema because no XSD is loaded.
					Dim strXmlType As String = "G2_fhoto"
					.Add("XMLタイプ", strXmlType)
				End With
				If DO_FJ.DataGet(xd, dic) Then
					PBar(-1, 4, "写真 読込中")
					PBar(4, 0, "")
					xd.Save(Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xml")

					Dim Ds As DataSet = New DataSet
					Ds.ReadXml(Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xml")

					Dim dt As DataTable
					For Each dt In Ds.Tables
						If dt.TableName = "写真データ" Then
							' Only the first table named "写真データ" is used. Its rows with `Kubun` =
							' 1 are taken in `Line` order, and `Exit For` stops the table scan.
							Dim drs As DataRow() = dt.Select("Kubun = 1", "Line")

							For i As Integer = 0 To drs.GetUpperBound(0)
								' Entries are joined with ";". Starting empty, rows (A, x.jpg) and
								' (B, y.jpg) give "A\x.jpg;B\y.jpg". A non-empty `strSelect` on
								' entry gets ";" before the first new entry.
								If strSelect.Length = 0 Then
									strSelect = drs(i)("パス") & "\" & drs(i)("ファイル名")
								Else
									strSelect = strSelect & ";" & drs(i)("パス") & "\" & drs(i)("ファイル名")
								End If
							Next
							Exit For
						End If
					Next

					' The photo path and date held in the dictionary after `DataGet` are written
					' back to `tex012`/`dat012` only after the file list is built.
					If K000_FJUpd(frm, dic) Then

					Else
						Return False
					End If

					PBar(4, 0, "")
					PBar(1, 0, "")
				Else
					Log(3, "写真管理データを取得できません。", EventLogEntryType.Error)
					Return False
				End If

			Else
				Return False
			End If
		Catch ex As Exception
			Log(4, ex.Message, EventLogEntryType.Error)
			Return False
		End Try
		Return True
	End Function
	'=========================================================================================
	'　機能：[基本情報]データ更新
	'　引数：frm           - フォーム オブジェクト
	'　戻値：True          - 成功
	'　　　：False         - 失敗
	'=========================================================================================
	Public Function K000_FJUpd(ByRef frm As Object, ByVal dicPrm As Scripting.Dictionary) As Boolean
		' Writes the dictionary's "データベースパス" and "作成日" into `tex012` and `dat012` of the `t_0020`
		' row. It returns `True` without writing when the row is missing.
		Dim rs1 As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
		Dim ADODB_ARYRecordset(1) As ADODB.Recordset
		Dim strSQL As String
		Dim i As Integer

		'---工事データセット
		strSQL = ModuB.SQL_SELECT_FROM("t_0020")
		strSQL = strSQL + " WHERE tin000 = " & frm.intTool + 10
		strSQL = strSQL + " AND int000 = " & frm.lngUID
		If rs1.Open(My.MySettings.Default.ADODB_ConnectionClass,
				ADODB_ARYRecordset(1), strSQL,
				ADODB.CursorTypeEnum.adOpenDynamic,
				ADODB.LockTypeEnum.adLockOptimistic, -1) Then
			Try
				If Not ADODB_ARYRecordset(1).BOF And Not ADODB_ARYRecordset(1).EOF Then
					For i = 0 To dicPrm.Count - 1
						Select Case CType(dicPrm.Keys()(i), String)
							Case "データベースパス"
								ADODB_ARYRecordset(1).Fields("tex012").Value = dicPrm.Items()(i)
							Case "作成日"
								ADODB_ARYRecordset(1).Fields("dat012").Value = dicPrm.Items()(i)
						End Select
					Next
					If rs1.Update(ADODB_ARYRecordset(1)) Then
						'処理は継続
					Else
						Log(1, rs1.Exception, EventLogEntryType.Warning)
						rs1.CancelUpdate(ADODB_ARYRecordset(1))
						Return False
					End If
				End If
			Catch ex As Exception
				Log(2, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				rs1.Close(ADODB_ARYRecordset(1))
			End Try
		Else
			Log(3, rs1.Exception, EventLogEntryType.Warning)
			Return False
		End If
		Return True
	End Function
	'=========================================================================================
	'　機能：[基本情報]メニュー設定
	'　引数：frm           - フォーム オブジェクト
	'　戻値：True          - 成功
	'　　　：False         - 失敗
	'=========================================================================================
	Public Function K000_FJMnu(ByRef frm As Object) As Boolean

		'---変数初期化
		Dim strBasicPath As String = ""
		' `frm` supplies only the row key; visibility is set on N100F's `p09m0173` control.
		Dim dtCreatedDate As Date = Now

		Dim rs As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
		Dim arrADORst_1(1) As ADODB.Recordset
		Dim strSQL As String

		'---[基本情報]フォルダパス・作成日をセット
		'---[基本情報]データセット
		strSQL = ModuB.SQL_SELECT_FROM("t_0020")
		strSQL = strSQL + " WHERE tin000 = " & frm.intTool + 10
		strSQL = strSQL + " AND int000 = " & frm.lngUID

		If rs.Open(My.MySettings.Default.ADODB_ConnectionClass, arrADORst_1(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
			Try
				'---EOFでない場合
				If Not arrADORst_1(1).BOF And Not arrADORst_1(1).EOF Then
					'---NULLでない場合
					If Not IsDBNull(arrADORst_1(1).Fields("tex012").Value) Then
						strBasicPath = arrADORst_1(1).Fields("tex012").Value
					End If
					'---NULLでない場合
					If Not IsDBNull(arrADORst_1(1).Fields("dat012").Value) Then
						dtCreatedDate = arrADORst_1(1).Fields("dat012").Value
					End If
					'---データが取得できない場合
					If Len(strBasicPath) > 0 Then
						N100F.p09m0173.Visible = True
                    Else
                        N100F.p09m0173.Visible = False
						Return False
					End If
				Else
					Return False
				End If
			Catch ex As Exception
				Log(1, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				rs.Close(arrADORst_1(1))
			End Try
		Else
			Log(2, rs.Exception, EventLogEntryType.Warning)
			Return False
		End If
		Return True
	End Function
End Module
