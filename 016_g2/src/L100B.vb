' Builds the detail records of a lump-sum construction breakdown from the DataSet table 明細情報 into
' tables t_0100 to t_0104. Every row is keyed by tin000 = intTool + 20 and int000 = the form's
' lngUID. L100_GIPut finds the open F100F form, asks before overwriting existing rows, deletes the
' old rows and writes a header and three process rows. It then calls L100_GIPutSub for the
' top-level blocks 10, optionally 20, and 30. L100_GIPutSub writes each block's own row and passes
' its children to L100_GIUpd, which walks the ParentID tree recursively, scales quantities by the
' accumulated parent quantity and tracks depth in lngKai against lngMax; L100_GIUpdSub flags the
' rows where that walk stops descending.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module L100B
	'************************************************************************************************
	'　処理概要：一式工事内訳書ビルド
	'　引　数　：F100F  Ａ１００Ｆオブジェクト
	'　戻り値　：True   成功
	'　　　　　：False  失敗
	'************************************************************************************************
	Public Function L100_GIPut(ByRef frm As Object, ByVal ds As System.Data.DataSet, ByRef intLevel As Integer, ByRef blnKeihi As Boolean, ByRef blnTokutan As Boolean) As Boolean
		' frm is the calling form and supplies only intTool, lngUID and its Name; the records are
		' written and the tree refreshed through the open F100F instance found in OpenForms.
		' intLevel becomes the depth limit (0 means unlimited). blnKeihi controls whether block 30
		' is expanded, and blnTokutan controls how 区分 C rows are handled. When no F100F form is
		' open the loop does nothing and the function returns True.
		Dim cmmMain As New ADODB_Processing.Command
		Dim rcdMain As New ADODB_Processing.Recordset
		Dim fldMain As ADODB.Field
		Dim strSQL As String
		Dim i As Short
		' Slot 3 holds the existence check and slot 0 each later write in turn; each slot is
		' closed in its Finally before it is reused.
		Dim rcdList(3) As ADODB.Recordset
		Dim intTool As Short
		Dim lng004 As Integer
		Dim intKai As Integer
		Dim lngKai As Integer
		Dim blnTok As Short
		Dim blnKei As Short
		Dim objFrm As Object

		'初期処理
		intTool = CShort(frm.intTool)
		' Every query and insert in this file filters on or fills tin000 with intTool + 20 and
		' int000 with this UID.
		lng004 = CInt(frm.lngUID)

		'プログレス処理中
		Call PBar(-1, 4, "設計書 読込中")
		Call PBar(4, 0, "")

		' The Finally at the end of this Try sends the closing progress calls on every exit path,
		' including each Exit Function inside it.
		Try
			'出力済内訳書存在チェック
			For Each objFrm In My.Application.OpenForms
				' Only the first open form named F100F is processed, because Exit For after the
				' Select ends the loop. Its instance objFrm, not frm, is passed to the
				' sub-builders.
				If objFrm.Name = "F100F" Then
					' The action is preset to 6, the value of DialogResult.Yes, so when no
					' existing rows are found the build goes ahead as if the user had agreed to
					' overwrite.
					My.Settings.Q000F_Action = 6
					strSQL = "SELECT int000 FROM t_0100 WHERE tin000 = " & intTool + 20 & _
							" AND int000 = " & lng004 & _
							" AND int002 = 10" & _
							" ORDER BY int003"
					If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(3), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
						Try
							With rcdMain
								' Any row with int002 = 10 for this tool and UID counts as an
								' existing breakdown. An E900F caller then gets False without a
								' prompt and the data stays as it is; any other caller replaces
								' the preset with the user's answer.
								If .MoveFirst(rcdList(3)) = True Then
									If frm.Name = "E900F" Then
										'集計(一覧)
										L100_GIPut = False
										Exit Function
									Else
										'ビープ音を鳴らす
										Call Beep()
										' Button2 makes No the default, so pressing Enter does not
										' overwrite.
										My.Settings.Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
									End If
								End If
							End With
						Catch ex As Exception
							Call Log(1, ex.Message, EventLogEntryType.Error)
							L100_GIPut = False
							Exit Function
						Finally
							' An Exit Function inside the Try still runs this Finally and then the
							' outer one, so the recordset is closed and the progress bar finished.
							rcdMain.Close(rcdList(3))
						End Try
					Else
						Call Log(2, rcdMain.Exception, EventLogEntryType.Warning)
						L100_GIPut = False
						Exit Function
					End If
					' 6 is DialogResult.Yes and 7 is DialogResult.No; on No the function leaves
					' with its default False.
					Select Case My.Settings.Q000F_Action
						Case 6
							' An E900F caller reaches this point only when no rows exist. Without
							' a DataSet it needs only that check, so it returns True before
							' anything is deleted.
							If frm.Name = "E900F" Then
								If ds Is Nothing Then
									L100_GIPut = True
									Exit Function
								End If
							End If
							'プログレス表示
							Call PBar(4, 0, "")

							'既存データ削除
							For i = 100 To 104
								With cmmMain
									.CommandType = ADODB.CommandTypeEnum.adCmdText
									' Format pads the counter to four digits, so i = 100 gives
									' t_0100 and i = 104 gives t_0104. All five tables are cleared
									' for this tool and UID, and a failed delete stops the build
									' with the earlier tables already cleared.
									.CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & _
											" WHERE tin000 = " & intTool + 20 & _
											" AND int000 = " & lng004
									' A False result counts as failure and is logged with the
									' command's Exception text.
									If cmmMain.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
									Else
										Call Log(3, cmmMain.Exception, EventLogEntryType.Warning)
										L100_GIPut = False
										Exit Function
									End If
								End With
							Next

							'工事ヘッダー書込
							strSQL = SQL_SELECT_FROM("t_0100")
							If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
								Try
									With rcdMain
										If .AddNew(rcdList(0)) Then
											' Each field first gets a neutral value chosen by its
											' three-letter name prefix: 0 for numbers, today for
											' dates and empty text for strings. Fields with the
											' ima prefix are left unset. The key fields are set
											' afterwards.
											For Each fldMain In rcdList(0).Fields
												Select Case Left(fldMain.Name, 3)
													Case "tin", "mon", "sin", "int", "rea"
														rcdList(0).Fields(fldMain.Name).Value = 0
													Case "dat"
														rcdList(0).Fields(fldMain.Name).Value = Today
													Case "ima"
													Case "vch", "tex"
														rcdList(0).Fields(fldMain.Name).Value = ""
												End Select
											Next
											rcdList(0).Fields("tin000").Value = intTool + 20
											rcdList(0).Fields("int000").Value = lng004
											rcdList(0).Fields("int001").Value = True
											rcdList(0).Fields("int002").Value = True
											If .Update(rcdList(0)) Then
											Else
												Call Log(4, .Exception, EventLogEntryType.Warning)
												.CancelUpdate(rcdList(0))
												L100_GIPut = False
												Exit Function
											End If
										Else
											Call Log(5, .Exception, EventLogEntryType.Warning)
											L100_GIPut = False
											Exit Function
										End If
									End With
								Catch ex As Exception
									Call Log(6, ex.Message, EventLogEntryType.Error)
									L100_GIPut = False
									Exit Function
								Finally
									rcdMain.Close(rcdList(0))
								End Try
							Else
								Call Log(7, rcdMain.Exception, EventLogEntryType.Warning)
								L100_GIPut = False
								Exit Function
							End If

							'一式工程設定書込
							strSQL = SQL_SELECT_FROM("t_0101")
							If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
								Try
									With rcdMain
										' Three process rows are added with tin001 0, 1 and 2.
										' Their rea010 is the F100F_Net_Height setting, the
										' F100F_Net_Width setting and 1 respectively.
										For i = 0 To 2
											If .AddNew(rcdList(0)) Then
												For Each fldMain In rcdList(0).Fields
													Select Case Left(fldMain.Name, 3)
														Case "tin", "mon", "sin", "int", "rea"
															rcdList(0).Fields(fldMain.Name).Value = 0
														Case "dat"
															rcdList(0).Fields(fldMain.Name).Value = Today
														Case "ima"
														Case "vch", "tex"
															rcdList(0).Fields(fldMain.Name).Value = ""
													End Select
												Next
												rcdList(0).Fields("tin000").Value = intTool + 20
												rcdList(0).Fields("int000").Value = lng004
												rcdList(0).Fields("tin001").Value = i
												rcdList(0).Fields("int001").Value = True
												Select Case i
													Case 0
														rcdList(0).Fields("rea010").Value = My.Settings.F100F_Net_Height
													Case 1
														rcdList(0).Fields("rea010").Value = My.Settings.F100F_Net_Width
													Case 2
														rcdList(0).Fields("rea010").Value = 1
												End Select
												If .Update(rcdList(0)) Then
												Else
													Call Log(8, .Exception, EventLogEntryType.Warning)
													.CancelUpdate(rcdList(0))
													L100_GIPut = False
													Exit Function
												End If
											Else
												Call Log(9, .Exception, EventLogEntryType.Warning)
												L100_GIPut = False
												Exit Function
											End If
										Next
									End With
								Catch ex As Exception
									Call Log(10, ex.Message, EventLogEntryType.Error)
									L100_GIPut = False
									Exit Function
								Finally
									rcdMain.Close(rcdList(0))
								End Try
							Else
								Call Log(11, rcdMain.Exception, EventLogEntryType.Warning)
								L100_GIPut = False
								Exit Function
							End If

							'プログレス表示
							Call PBar(4, 0, "")

							'工事内訳明細書込
							intKai = intLevel
							' Both counters go ByRef to every block. L100_GIPutSub lowers lngKai
							' again after each descent, so each block starts again at depth 0.
							lngKai = 0
							' CShort turns True into -1 and False into 0, so the sub-builders only
							' compare these values with 0.
							blnTok = CShort(blnTokutan)
							blnKei = CShort(blnKeihi)
							' Blocks are built in the order 10, 20, 30. The third argument selects
							' the block's ID1, and the last chooses whether mon011 takes 単価 or 金額.
							If L100_GIPutSub(objFrm, ds, 10, intKai, lngKai, blnTok, blnKei, 10) Then
							Else
								L100_GIPut = False
								Exit Function
							End If
							' Block 20 is written only when Database_District converts to 88.
							If CShort(GlobB.Database_District) = 88 Then
								If L100_GIPutSub(objFrm, ds, 20, intKai, lngKai, blnTok, blnKei, 20) Then
								Else
									L100_GIPut = False
									Exit Function
								End If
							End If
							If L100_GIPutSub(objFrm, ds, 30, intKai, lngKai, blnTok, blnKei, 30) Then
							Else
								L100_GIPut = False
								Exit Function
							End If

							'最大連番設定
							objFrm.lng1001 = 1000
							strSQL = SQL_SELECT_FROM("t_0101") & _
									" WHERE tin000 = " & intTool + 20 & _
									" AND int000 = " & lng004 & _
									" ORDER BY int001"
							If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
								Try
									With rcdMain
										If .MoveLast(rcdList(0)) Then
											If rcdList(0).Fields("int001").Value > 1000 Then
												objFrm.lng1001 = CInt(CStr(rcdList(0).Fields("int001").Value))
											End If
										End If
									End With
								Catch ex As Exception
									Call Log(12, ex.Message, EventLogEntryType.Error)
									L100_GIPut = False
									Exit Function
								Finally
									rcdMain.Close(rcdList(0))
								End Try
							Else
								Call Log(13, rcdMain.Exception, EventLogEntryType.Warning)
								L100_GIPut = False
								Exit Function
							End If

							'帳票用データ集計
							objFrm.lng1020 = 0
							objFrm.lng1021 = 0
							objFrm.lng1022 = 0
							objFrm.lng1030 = 0
							objFrm.lng1031 = 0
							objFrm.lng1032 = 0
							objFrm.lng1040 = 0
							objFrm.lng1041 = 0
							objFrm.lng1042 = 0
							' The report totals above are reset to 0. The tree and panels are
							' rebuilt only when S000Cls and S000Opn both return True; if either
							' fails, the function leaves with its default False and writes no log
							' entry.
							If S000Cls() = True Then
								If S000Opn(Nothing) = True Then
									' TreeView(0) is emptied and refilled for the keys T0, T1 and
									' T2 before F100TreSel and F100Ver run on the new tree.
									objFrm.TreeView(0).Nodes.Clear()
									F100Tre(objFrm, 0, "T0")
									F100Tre(objFrm, 0, "T1")
									F100Tre(objFrm, 0, "T2")
									F100TreSel(objFrm)
									F100Ver(objFrm, 0)
									' The active spreadsheet row is reloaded through F100ProGet
									' only when the tab at index 1 is selected.
									Select Case objFrm.TabControl4.SelectedIndex
										Case 0
										Case 1
											Call F100ProGet(objFrm, objFrm.FpSpread1.Sheets(0).ActiveRowIndex)
									End Select
								Else
									Exit Function
								End If
							Else
								Exit Function
							End If
						Case 7
							Exit Function
					End Select
					Exit For
				End If
			Next
		Catch ex As Exception
			Call Log(14, ex.Message, EventLogEntryType.Error)
			L100_GIPut = False
			Exit Function
		Finally
			'プログレス表示
			Call PBar(4, 0, "")
			Call PBar(1, 0, "")
		End Try

		' Reached after a completed build, or when no F100F form is open.
		L100_GIPut = True
	End Function


	'************************************************************************************************
	'　処理概要：一式工事内訳書ビルドサブ
	'　引　数　：F100F  Ａ１００Ｆオブジェクト
	'　戻り値　：True   成功
	'　　　　　：False  失敗
	'************************************************************************************************
	Public Function L100_GIPutSub(ByRef frm As F100F, ByVal ds As System.Data.DataSet, ByRef lng002 As Integer, ByRef lngMax As Integer, ByRef lngKai As Integer, ByRef intTok As Short, ByRef intKei As Short, ByRef int002 As Short) As Boolean
		' lng002 is the ID1 of the top-level block, and int002 chooses mon011 (10 copies 単価, 30
		' copies 金額). lngMax and lngKai are the depth limit and the current depth, shared with
		' L100_GIUpd. Blocks 10 and 30 copy their own row and then descend into its children.
		' Block 20 writes fixed rows without reading the DataSet. Any other lng002 writes nothing
		' and returns True.
		Dim rcdMain As New ADODB_Processing.Recordset
		Dim strSQL As String
		Dim rcdList(3) As ADODB.Recordset
		Dim strNam As String = ""
		Dim strKik As String = ""
		Dim strKbn As String = ""
		Dim strTan As String = ""
		Dim curSuu As Decimal = 0
		Dim curTan As Decimal = 0
		Dim curKin As Decimal = 0
		' dblSuu receives the block row's 数量 and is passed to L100_GIUpd as the multiplier for the
		' children. If no row matches, it stays 0 and the children get zero quantities and
		' amounts.
		Dim dblSuu As Double
		Dim curNsu As Decimal = 0
		Dim intTool As Short
		Dim lng004 As Integer
		Dim datRow0() As System.Data.DataRow


		'初期処理
		intTool = CShort(frm.intTool)
		' The keys come from the F100F instance that L100_GIPut passes in.
		lng004 = CInt(frm.lngUID)
		With frm

			Select Case lng002
				Case 10, 30
					'大項目
					'頭に工程を表示する行が必要（明示しないのは内訳書作成でそれを必要としないお客様に配慮）

					'ヘッダーレコード書込
					strSQL = SQL_SELECT_FROM("t_0100")
					' t_0100 stays open in rcdList(0) while t_0101 is opened in rcdList(2) on the
					' same rcdMain. The nested Finally blocks close them in reverse order.
					If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
						Try
							With rcdMain

								strSQL = SQL_SELECT_FROM("t_0101")
								If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
									Try
										For Each datTab As System.Data.DataTable In ds.Tables
											If datTab.TableName = "明細情報" Then
												' Filtering on ID1 returns the block's own row (for
												' example ID1 = 10), not its children.
												datRow0 = datTab.Select("ID1 = " & lng002.ToString)
												For j As Integer = 0 To datRow0.GetUpperBound(0)
													' Each source row produces one t_0100 index row
													' holding its ID1, ParentID and Line, followed by
													' its t_0101 content rows.
													If .AddNew(rcdList(0)) Then
														rcdList(0).Fields("tin000").Value = intTool + 20
														rcdList(0).Fields("int000").Value = lng004
														rcdList(0).Fields("int001").Value = datRow0(j)("ID1")
														rcdList(0).Fields("int002").Value = datRow0(j)("ParentID")
														rcdList(0).Fields("int003").Value = datRow0(j)("Line")
														If .Update(rcdList(0)) Then
														Else
															Call Log(1, .Exception, EventLogEntryType.Warning)
															.CancelUpdate(rcdList(0))
															L100_GIPutSub = False
															Exit Function
														End If
													Else
														Call Log(2, .Exception, EventLogEntryType.Warning)
														L100_GIPutSub = False
														Exit Function
													End If
													' A null cell becomes empty text or 0. A null 区分
													' becomes a single space, which matches none of the
													' letters tested later.
													If IsDBNull(datRow0(j)("名称")) = False Then
														strNam = CStr(datRow0(j)("名称"))
													Else
														strNam = ""
													End If
													If IsDBNull(datRow0(j)("規格")) = False Then
														strKik = CStr(datRow0(j)("規格"))
													Else
														strKik = ""
													End If
													Call PBar(2, 0, "設計書 読込中 " & strNam & " " & strKik)
													If IsDBNull(datRow0(j)("区分")) = False Then
														strKbn = CStr(datRow0(j)("区分"))
													Else
														strKbn = " "
													End If
													If IsDBNull(datRow0(j)("単位")) = False Then
														strTan = CStr(datRow0(j)("単位"))
													Else
														strTan = ""
													End If
													If IsDBNull(datRow0(j)("数量")) = False Then
														curSuu = CDec(datRow0(j)("数量"))
													Else
														curSuu = 0
													End If
													If IsDBNull(datRow0(j)("単価")) = False Then
														curTan = CDec(datRow0(j)("単価"))
													Else
														curTan = 0
													End If
													If IsDBNull(datRow0(j)("金額")) = False Then
														curKin = CDec(datRow0(j)("金額"))
													Else
														curKin = 0
													End If
													' 施工日数 is copied only when IsNumeric accepts it;
													' non-numeric text gives 0 instead of a conversion
													' error.
													If IsDBNull(datRow0(j)("施工日数")) = False Then
														If IsNumeric(datRow0(j)("施工日数")) = True Then
															curNsu = CDec(datRow0(j)("施工日数"))
														Else
															curNsu = 0
														End If
													Else
														curNsu = 0
													End If
													' The same content is written three times, with
													' tin001 0, 1 and 2, matching the three process
													' rows. int001 holds the block ID passed in as
													' lng002.
													For i As Integer = 0 To 2
														If .AddNew(rcdList(2)) Then
															rcdList(2).Fields("tin000").Value = intTool + 20
															rcdList(2).Fields("int000").Value = lng004
															rcdList(2).Fields("tin001").Value = i
															rcdList(2).Fields("int001").Value = lng002
															rcdList(2).Fields("sin010").Value = 0
															' With 区分 A, 名称 and 規格 go into vch010 and vch011.
															' Any other 区分 moves them one column right into
															' vch011 and vch012 and leaves vch010 empty.
															If strKbn = "A" Then
																rcdList(2).Fields("vch010").Value = strNam
																rcdList(2).Fields("vch011").Value = strKik
																rcdList(2).Fields("vch012").Value = ""
															Else
																rcdList(2).Fields("vch010").Value = ""
																rcdList(2).Fields("vch011").Value = strNam
																rcdList(2).Fields("vch012").Value = strKik
															End If
															rcdList(2).Fields("mon010").Value = curSuu
															rcdList(2).Fields("vch013").Value = strTan
															Select Case int002
																Case 10
																	rcdList(2).Fields("mon011").Value = curTan
																Case 30
																	rcdList(2).Fields("mon011").Value = curKin
															End Select
															rcdList(2).Fields("mon012").Value = curKin
															rcdList(2).Fields("mon013").Value = curNsu
															rcdList(2).Fields("rea010").Value = 0
															rcdList(2).Fields("tex010").Value = ""
															rcdList(2).Fields("sin020").Value = 0
															dblSuu = System.Convert.ToDouble(curSuu)

															If .Update(rcdList(2)) Then
															Else
																Call Log(3, .Exception, EventLogEntryType.Warning)
																.CancelUpdate(rcdList(2))
																L100_GIPutSub = False
																Exit Function
															End If
														Else
															Call Log(4, .Exception, EventLogEntryType.Warning)
															L100_GIPutSub = False
															Exit Function
														End If
													Next
													' Exit For ends the row loop after the first
													' matching row, so one row is written per block and
													' dblSuu holds that row's 数量.
													Exit For
												Next
											End If
										Next
										' The children of block 30 are expanded only when intKei
										' is nonzero. The children of block 10 always are, within
										' the depth limit.
										If intKei = 0 And lng002 = 30 Then
										Else
											' lngKai is raised to the depth of the children about
											' to be written and lowered again afterwards. When
											' lngMax is not 0, nothing deeper than lngMax is
											' written. lng002 goes in as the parent ID whose
											' children L100_GIUpd reads.
											lngKai = lngKai + 1
											If lngMax = 0 Or lngKai <= lngMax Then
												If L100_GIUpd(frm, ds, int002, lngKai, lngMax, intTok, lng002, dblSuu) = False Then
													L100_GIPutSub = False
													Exit Function
												End If
											End If
											lngKai = lngKai - 1
										End If
									Catch ex As Exception
										Call Log(7, ex.Message, EventLogEntryType.Error)
										L100_GIPutSub = False
										Exit Function
									Finally
										rcdMain.Close(rcdList(2))
									End Try
								Else
									Call Log(8, rcdMain.Exception, EventLogEntryType.Warning)
									L100_GIPutSub = False
									Exit Function
								End If
							End With
						Catch ex As Exception
							Call Log(11, ex.Message, EventLogEntryType.Error)
							L100_GIPutSub = False
							Exit Function
						Finally
							rcdMain.Close(rcdList(0))
						End Try
					Else
						Call Log(12, rcdMain.Exception, EventLogEntryType.Warning)
						L100_GIPutSub = False
						Exit Function
					End If
				' Writes one t_0100 row with int002 1 and int003 2, then three t_0101 rows with
				' fixed texts and zero amounts, one for each tin001. lngKai is not touched and
				' nothing deeper is written.
				Case 20
					'B計算明細書として扱う
					'工事内訳書（計算明細書）として扱う

					'工事内訳書（計算明細書）データを一つ追加する

					strSQL = SQL_SELECT_FROM("t_0100")
					If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
						'ヘッダデータは一つだけ追加する
						Try
							With rcdMain
								If .AddNew(rcdList(0)) Then
									rcdList(0).Fields("tin000").Value = intTool + 20
									rcdList(0).Fields("int000").Value = lng004
									rcdList(0).Fields("int001").Value = lng002
									rcdList(0).Fields("int002").Value = 1
									rcdList(0).Fields("int003").Value = 2
									rcdList(0).Fields("sin011").Value = 0
									If .Update(rcdList(0)) Then
									Else
										Call Log(13, .Exception, EventLogEntryType.Warning)
										.CancelUpdate(rcdList(0))
										L100_GIPutSub = False
										Exit Function
									End If
								Else
									Call Log(14, .Exception, EventLogEntryType.Warning)
									L100_GIPutSub = False
									Exit Function
								End If
							End With
						Catch ex As Exception
							Call Log(15, ex.Message, EventLogEntryType.Error)
							L100_GIPutSub = False
							Exit Function
						Finally
							rcdMain.Close(rcdList(0))
						End Try
					Else
						Call Log(16, rcdMain.Exception, EventLogEntryType.Warning)
						L100_GIPutSub = False
						Exit Function
					End If

					'区分3つあるということにしてそれぞれヘッダ行を追加する
					strSQL = SQL_SELECT_FROM("t_0101")
					If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
						Try
							With rcdMain
								For i As Integer = 0 To 2
									If .AddNew(rcdList(2)) Then
										rcdList(2).Fields("tin000").Value = intTool + 20
										rcdList(2).Fields("int000").Value = lng004
										rcdList(2).Fields("tin001").Value = i
										rcdList(2).Fields("int001").Value = lng002
										rcdList(2).Fields("sin010").Value = 0
										rcdList(2).Fields("vch010").Value = "総合工程"
										rcdList(2).Fields("vch011").Value = ""
										rcdList(2).Fields("vch012").Value = ""
										rcdList(2).Fields("mon010").Value = 1   '数量はとりあえず１にしておく
										rcdList(2).Fields("vch013").Value = "式"
										rcdList(2).Fields("mon011").Value = 0
										rcdList(2).Fields("mon012").Value = 0
										rcdList(2).Fields("rea010").Value = 0   '数量小数点以下桁数
										rcdList(2).Fields("tex010").Value = ""
										rcdList(2).Fields("sin020").Value = 0   '出力対象区分
										If .Update(rcdList(2)) Then
										Else
											Call Log(17, .Exception, EventLogEntryType.Warning)
											.CancelUpdate(rcdList(2))
											L100_GIPutSub = False
											Exit Function
										End If
									Else
										Call Log(18, .Exception, EventLogEntryType.Warning)
										L100_GIPutSub = False
										Exit Function
									End If
								Next
							End With
						Catch ex As Exception
							Call Log(19, ex.Message, EventLogEntryType.Error)
							L100_GIPutSub = False
							Exit Function
						Finally
							rcdMain.Close(rcdList(2))
						End Try
					Else
						Call Log(20, rcdMain.Exception, EventLogEntryType.Warning)
						L100_GIPutSub = False
						Exit Function
					End If

			End Select
		End With

		' Also reached for an lng002 that matches none of the cases.
		L100_GIPutSub = True

	End Function


	'************************************************************************************************
	'　処理概要：一式工事内訳書ビルド更新
	'　引　数　：F100F  Ａ１００Ｆオブジェクト
	'　戻り値　：True   成功
	'　　　　　：False  失敗
	'************************************************************************************************
	Public Function L100_GIUpd(ByRef frm As F100F, ByVal ds As System.Data.DataSet, ByRef int002 As Short, ByRef lngKai As Integer, ByRef lngMax As Integer, ByRef intTok As Short, ByRef lng004 As Integer, ByRef dblSuu As Double) As Boolean
		' Writes every child of the parent lng004, meaning the rows whose ParentID equals it, then
		' recurses into each child with dblSub as the multiplier. Here lng004 is the parent ID1
		' and the form's UID is held in lng002, the reverse of the naming in L100_GIPutSub. Each
		' call opens its own recordsets, and they stay open during the deeper calls.
		Dim rcdMain As New ADODB_Processing.Recordset
		Dim strSQL As String
		Dim rcdList(3) As ADODB.Recordset
		Dim strNam As String
		Dim strKik As String
		Dim strKbn As String
		Dim strTan As String
		Dim curSuu As Decimal
		Dim curTan As Decimal
		Dim curKin As Decimal
		Dim curNsu As Decimal
		Dim curGen As Decimal
		Dim dblSub As Double
		Dim lngID As Integer
		Dim intKai As Integer
		Dim intTool As Short
		Dim lng002 As Integer
		Dim datRow0() As System.Data.DataRow


		'初期処理
		intTool = CShort(frm.intTool)
		lng002 = CInt(frm.lngUID)

		With frm
			'ヘッダーレコードのID取得
			strSQL = SQL_SELECT_FROM("t_0100")
			If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
				Try
					'明細レコードの所属工程ID設定
					strSQL = SQL_SELECT_FROM("t_0101")
					If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
						Try
							With rcdMain
								For Each datTab As System.Data.DataTable In ds.Tables
									If datTab.TableName = "明細情報" Then
										' Sorting by Line keeps the children in source order
										' within each parent.
										datRow0 = datTab.Select("ParentID = " & lng004.ToString, "Line")
										' When the parent has no children, or the depth limit is
										' exceeded, the parent itself is flagged through
										' L100_GIUpdSub. With lngMax 2, depth-1 rows are written
										' with lngKai 1, their call writes depth-2 rows with
										' lngKai 2, and the next call, with lngKai 3, writes
										' nothing and flags the depth-2 parent.
										If datRow0.GetUpperBound(0) >= 0 Then
											'明細レコードの登録
											If lngMax = 0 Or lngKai <= lngMax Then
												For i As Integer = 0 To datRow0.GetUpperBound(0)
													If .AddNew(rcdList(0)) Then
														rcdList(0).Fields("tin000").Value = intTool + 20
														rcdList(0).Fields("int000").Value = lng002
														rcdList(0).Fields("int001").Value = datRow0(i)("ID1")
														rcdList(0).Fields("int002").Value = datRow0(i)("ParentID")
														rcdList(0).Fields("int003").Value = datRow0(i)("Line")
														If .Update(rcdList(0)) Then
														Else
															Call Log(1, .Exception, EventLogEntryType.Warning)
															.CancelUpdate(rcdList(0))
															L100_GIUpd = False
															Exit Function
														End If
													Else
														Call Log(2, .Exception, EventLogEntryType.Warning)
														L100_GIUpd = False
														Exit Function
													End If
													If IsDBNull(datRow0(i)("名称")) = False Then
														strNam = CStr(datRow0(i)("名称"))
													Else
														strNam = ""
													End If
													If IsDBNull(datRow0(i)("規格")) = False Then
														strKik = CStr(datRow0(i)("規格"))
													Else
														strKik = ""
													End If
													Call PBar(2, 0, "設計書 読込中 " & strNam & " " & strKik)
													If IsDBNull(datRow0(i)("区分")) = False Then
														strKbn = CStr(datRow0(i)("区分"))
													Else
														strKbn = " "
													End If
													If IsDBNull(datRow0(i)("単位")) = False Then
														strTan = CStr(datRow0(i)("単位"))
													Else
														strTan = ""
													End If
													If IsDBNull(datRow0(i)("数量")) = False Then
														curSuu = CDec(datRow0(i)("数量"))
													Else
														curSuu = 0
													End If
													If IsDBNull(datRow0(i)("単価")) = False Then
														curTan = CDec(datRow0(i)("単価"))
													Else
														curTan = 0
													End If
													If IsDBNull(datRow0(i)("金額")) = False Then
														curKin = CDec(datRow0(i)("金額"))
													Else
														curKin = 0
													End If
													If IsDBNull(datRow0(i)("施工日数")) = False Then
														If IsNumeric(datRow0(i)("施工日数")) = True Then
															curNsu = CDec(datRow0(i)("施工日数"))
														Else
															curNsu = 0
														End If
													Else
														curNsu = 0
													End If
													' This child's ID1 becomes its t_0101 int001 key,
													' the parent for the next level down, and the target
													' of any flag.
													lngID = CInt(datRow0(i)("ID1"))
													If .AddNew(rcdList(2)) Then
														rcdList(2).Fields("tin000").Value = intTool + 20
														rcdList(2).Fields("int000").Value = lng002
														' A child gets a single t_0101 row with tin001 0,
														' whereas the top-level block gets three rows.
														rcdList(2).Fields("tin001").Value = 0
														rcdList(2).Fields("int001").Value = lngID
														rcdList(2).Fields("sin010").Value = 0
														If strKbn = "A" Then
															rcdList(2).Fields("vch010").Value = strNam
															rcdList(2).Fields("vch011").Value = strKik
															rcdList(2).Fields("vch012").Value = ""
														Else
															rcdList(2).Fields("vch010").Value = ""
															rcdList(2).Fields("vch011").Value = strNam
															rcdList(2).Fields("vch012").Value = strKik
														End If
														' 数量 is multiplied by the accumulated parent
														' quantity and rounded half up to two decimals. For
														' example, 1.234 × 2 = 2.468, Int(246.8 + 0.5) =
														' 247, giving 2.47.
														If dblSuu = 0 Then
															rcdList(2).Fields("mon010").Value = 0
														Else
															rcdList(2).Fields("mon010").Value = Int(CDbl(curSuu) * dblSuu * 100 + 0.5) / 100
														End If
														rcdList(2).Fields("vch013").Value = strTan
														Select Case int002
															Case 10
																rcdList(2).Fields("mon011").Value = curTan
															Case 30
																rcdList(2).Fields("mon011").Value = curKin
														End Select
														If dblSuu = 0 Then
															rcdList(2).Fields("mon012").Value = 0
														Else
															' 金額 is scaled by the same multiplier and Int rounds
															' it down to a whole number. For example, 1500.5 × 3
															' = 4501.5 gives 4501.
															rcdList(2).Fields("mon012").Value = Int(CDbl(curKin) * dblSuu)
														End If
														rcdList(2).Fields("mon013").Value = curNsu
														rcdList(2).Fields("rea010").Value = 0
														rcdList(2).Fields("tex010").Value = ""
														rcdList(2).Fields("sin020").Value = 0
														' dblSub is the multiplier passed to this child's
														' own children. For most rows it is 数量 × dblSuu, so
														' a parent quantity of 2 and a row quantity of 3
														' pass 6 on. For 区分 C it is divided by curGen, and
														' it is 0 whenever curGen, dblSuu or 数量 is 0.
														If strKbn = "C" Then
															If curGen = 0 Then
																dblSub = 0
															ElseIf dblSuu = 0 Then
																dblSub = 0
															ElseIf curSuu = 0 Then
																dblSub = 0
															Else
																dblSub = CDbl(curSuu) * dblSuu / CDbl(curGen)
															End If
														Else
															dblSub = CDbl(curSuu) * dblSuu
														End If
														If .Update(rcdList(2)) Then
														Else
															Call Log(3, .Exception, EventLogEntryType.Warning)
															.CancelUpdate(rcdList(2))
															L100_GIUpd = False
															Exit Function
														End If
													Else
														Call Log(4, .Exception, EventLogEntryType.Warning)
														L100_GIUpd = False
														Exit Function
													End If
													' lngKai is raised to the depth of this child's
													' children for the branch below and lowered after
													' it.
													lngKai = lngKai + 1
													' Rows with 区分 "B" or "J", and "C" rows when intTok
													' is nonzero, are flagged through L100_GIUpdSub, and their
													' children are not read.
													If strKbn = "B" Or strKbn = "J" Then
														intKai = lngID
														If L100_GIUpdSub(frm, intKai) = True Then
														Else
															L100_GIUpd = False
															Exit Function
														End If
													ElseIf intTok <> 0 And strKbn = "C" Then
														intKai = lngID
														If L100_GIUpdSub(frm, intKai) = True Then
														Else
															L100_GIUpd = False
															Exit Function
														End If
													Else
														' Other rows recurse with this child's ID1 as the
														' parent and dblSub as the multiplier. A False at
														' any depth unwinds every caller.
														If L100_GIUpd(frm, ds, int002, lngKai, lngMax, intTok, lngID, dblSub) = True Then
														Else
															L100_GIUpd = False
															Exit Function
														End If
													End If
													lngKai = lngKai - 1
												Next
											Else
												' The depth limit has been passed, so the parent's
												' t_0101 row is flagged and none of its children are
												' written.
												intKai = lng004
												If L100_GIUpdSub(frm, intKai) = True Then
												Else
													L100_GIUpd = False
													Exit Function
												End If
											End If
										Else
											' The parent has no children, so it is flagged.
											intKai = lng004
											If L100_GIUpdSub(frm, intKai) = True Then
											Else
												L100_GIUpd = False
												Exit Function
											End If
										End If
									End If
								Next
							End With
						Catch ex As Exception
							Call Log(5, ex.Message, EventLogEntryType.Error)
							L100_GIUpd = False
							Exit Function
						Finally
							rcdMain.Close(rcdList(2))
						End Try
					Else
						Call Log(6, rcdMain.Exception, EventLogEntryType.Warning)
						L100_GIUpd = False
						Exit Function
					End If
				Catch ex As Exception
					Call Log(7, ex.Message, EventLogEntryType.Error)
					L100_GIUpd = False
					Exit Function
				Finally
					rcdMain.Close(rcdList(0))
				End Try
			Else
				Call Log(8, rcdMain.Exception, EventLogEntryType.Warning)
				L100_GIUpd = False
				Exit Function
			End If

		End With

		L100_GIUpd = True
	End Function


	'************************************************************************************************
	'　処理概要：一式工事内訳書ビルド更新サブ
	'　引　数　：F100F  Ａ１００Ｆオブジェクト
	'　戻り値　：True   成功
	'　　　　　：False  失敗
	'************************************************************************************************
	Public Function L100_GIUpdSub(ByRef frm As F100F, ByRef lngPar As Integer) As Boolean
		' Sets sin010 to True on the t_0101 row keyed by tool, UID and int001 = lngPar. Only the
		' row the recordset is positioned on after opening is changed. When several rows share
		' that int001, such as the three tin001 rows of a top-level block, only one of them is
		' flagged. No match is not an error, and the method returns True.
		Dim rcdMain As New ADODB_Processing.Recordset
		Dim strSQL As String
		Dim intTool As Short
		Dim lng002 As Integer
		Dim rcdList(3) As ADODB.Recordset


		'初期処理
		intTool = CShort(frm.intTool)
		lng002 = CInt(frm.lngUID)

		With frm
			'区分レコード編集
			strSQL = "SELECT sin010 FROM t_0101" & _
					" WHERE tin000 = " & intTool + 20 & _
					" AND int000 = " & lng002 & _
					" AND int001 = " & lngPar
			If rcdMain.Open(My.Settings.ADODB_ConnectionClass, rcdList(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
				Try
					With rcdMain
						' BOF and EOF both False means at least one row matched.
						If rcdList(2).BOF = False And rcdList(2).EOF = False Then
							rcdList(2).Fields("sin010").Value = True
							If .Update(rcdList(2)) Then
							Else
								Call Log(1, .Exception, EventLogEntryType.Warning)
								.CancelUpdate(rcdList(2))
								L100_GIUpdSub = False
								Exit Function
							End If
						End If
					End With
				Catch ex As Exception
					Call Log(2, ex.Message, EventLogEntryType.Error)
					L100_GIUpdSub = False
					Exit Function
				Finally
					rcdMain.Close(rcdList(2))
				End Try
			Else
				Call Log(3, rcdMain.Exception, EventLogEntryType.Warning)
				L100_GIUpdSub = False
				Exit Function
			End If

		End With

		L100_GIUpdSub = True
	End Function
End Module
