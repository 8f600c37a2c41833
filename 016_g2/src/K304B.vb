' Loads a design document held in a DataSet into a detail table (t_0040 or t_0050) of an open
' E310F or E410F form, replacing that form's rows whose int002 is above 0. K304_GIPut finds the
' form for the tab and checks for existing rows, asking before it overwrites them. It then deletes
' them and inserts the document's rows in one transaction on the shared ADODB connection. Top rows
' (ParentID 0) are written by K304_GIPutSet. Their descendants are visited depth-first by the
' recursive K304_GIUpd, which writes each one through K304_GIUpdSet. Both insert helpers number
' rows from a counter on the form, which K304_GIPut zeroes before inserting and GIPutRollback
' restores on failure.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Module K304B
	''' <summary>
	''' Returns True when the load commits, when E900F passes ds Nothing and the overwrite check
	''' passes, or when no open form matches the tab. Returns False on a declined or refused
	''' overwrite, a failed write or any exception. intLevel limits how many levels below the top
	''' rows are loaded, 0 meaning no limit: with 2, children and grandchildren are written but
	''' nothing deeper.
	''' </summary>
	Public Function K304_GIPut(ByRef frm As Object, ByVal ds As DataSet, ByRef strNo As String, ByRef intLevel As Integer, Optional ByRef intTab As Short = Nothing) As Boolean
		'********************************************************************************
		'機能   :設計書読込
		'
		'形式   :K304_GIPut(frm,ds,strNo,intLevel,[intTab])
		'
		'返り値 :True           読込成功
		'       False          読込失敗
		'
		'引数   :frm      As Object    I  帳票フォーム
		'       ds       As DataSet   I  設計書データセット
		'       strNo    As String    I  設計書区分
		'       intLevel As Integer   I  出力レベル
		'       [intTab] As Short     I  処理対象単価表
		'********************************************************************************

		Dim Dim_ADODB_Command As New ADODB_Processing.Command
		Dim Dim_ADODB_Recordset As New ADODB_Processing.Recordset
		Dim Dim_ADODB_Recordset_Array(3) As ADODB.Recordset

		Dim sMsg As String
		Dim bytKub As Byte

		Dim curCyo As Decimal
		Dim GIEbnCyo As Decimal
		Dim curSuu As Decimal
		Dim curKin As Decimal

		Dim dblValue As Double

		Dim GridColumn_Parameter As New ModuB.GridColumn_Parameter

		' frm must expose intTool and lngUID at run time. strNo must convert to Short; a
		' non-numeric value throws here, before the Try below, so the exception reaches the
		' caller.
		Dim intTool As Short = frm.intTool
		Dim lngUID As Integer = frm.lngUID
		Dim strKub As Short = CShort(strNo)
		' dblRit stays 1, so the insert helpers only round quantities and do not scale them.
		Dim dblRit As Double = 1

		Dim Dim_Short_Cst_Com As Short
		Dim strNam As String
		Dim strKik As String
		Dim strTan As String
		Dim strEbnCyo As String
		Dim strEbnTan As String

		Dim intSheet As Integer
		Dim intTbl As Integer
		Dim intRec As Integer
		Dim intGyo As Integer
		Dim intLevel_Car As Integer
		' The form whose rows are being replaced in an open transaction, and its int002
		' count before the delete.
		Dim TrnForm As Object = Nothing
		Dim intCount As Integer

		Call ModuB.PBar(-1, 4, "設計書 読込中")
		Call ModuB.PBar(4, 0, "")

		' E900F names the tab to load through intTab, and any other form uses its own selected tab
		' page. The value is matched against each open form's intTab below.
		If frm.Name = "E900F" Then
			Dim_Short_Cst_Com = intTab
		Else
			Dim_Short_Cst_Com = frm.TabControl1.SelectedIndex
		End If

		Try

			' Only the first open E310F or E410F form whose intTab equals the tab is processed,
			' because every path inside the match ends in Exit For or Exit Function.
			For Each WrkForm As Object In My.Application.OpenForms
				If WrkForm.Name = "E310F" Or WrkForm.Name = "E410F" Then
					If WrkForm.intTab = Dim_Short_Cst_Com Then
						' From here the index is the spread's Tag, used to read the grid
						' parameters. The bytKub, lngTbl and lngRec read from them form the row
						' key for the check, the delete and every insert.
						Dim_Short_Cst_Com = CInt(WrkForm.FpSpread1.Tag)
						Call WrkForm.Frm.GridArray_Get(Dim_Short_Cst_Com, 0, GridColumn_Parameter)
						bytKub = GridColumn_Parameter.bytKub
						intTbl = GridColumn_Parameter.lngTbl
						intRec = GridColumn_Parameter.lngRec

						' Starts as Yes so that a load with no existing rows goes ahead without a
						' prompt.
						My.Settings.Q000F_Action = DialogResult.Yes

						' tin000 is the tool number plus 20, the same value the insert helpers
						' write, so this finds rows that an earlier load inserted.
						sMsg = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000")) _
							& " WHERE tin000 = " & CStr(intTool + 20) _
							& " AND int000 = " & CStr(lngUID) _
							& " AND tin001 = " & CStr(bytKub) _
							& " AND int001 = " & CStr(intRec) _
							& " AND int002 > 0"

						If Dim_ADODB_Recordset.Open(My.Settings.ADODB_ConnectionClass, Dim_ADODB_Recordset_Array(3), sMsg, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

							Try

								' MoveFirst succeeds only when at least one row with int002 above
								' 0 already exists.
								If Dim_ADODB_Recordset.MoveFirst(Dim_ADODB_Recordset_Array(3)) = True Then
									' E900F is never prompted. It fails unless the target form has
									' both blnDefault and blnSys set, and otherwise overwrites.
									If frm.Name = "E900F" Then
										If WrkForm.blnDefault = False Then
											K304_GIPut = False
											Exit Function
										End If
										If WrkForm.blnSys = False Then
											K304_GIPut = False
											Exit Function
										End If
									Else
										Beep()

										' Button2 makes No the default answer.
										My.Settings.Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
									End If
								End If

							Catch ex As Exception
								Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)

								K304_GIPut = False
								Exit Function
							Finally
								' The check recordset is closed on every path out of this block,
								' including the Exit Function calls above.
								Call Dim_ADODB_Recordset.Close(Dim_ADODB_Recordset_Array(3))
							End Try
						Else
							Call GlobB.Log(2, Dim_ADODB_Recordset.Exception, EventLogEntryType.Warning)

							K304_GIPut = False
							Exit Function
						End If

						Select Case My.Settings.Q000F_Action
							Case DialogResult.Yes
								' When ds is Nothing, E900F uses this call only to test whether an
								' overwrite is allowed, and it leaves before anything is deleted.
								If frm.Name = "E900F" Then
									If ds Is Nothing Then
										K304_GIPut = True
										Exit Function
									End If
								End If

								Call ModuB.PBar(4, 0, "")

								Dim_ADODB_Command.CommandType = ADODB.CommandTypeEnum.adCmdText

								' Uses the same key as the existence check. Rows with int002
								' of 0 or less are kept. The delete and the inserts run in one
								' transaction, committed once every row is written, so a later
								' failure keeps the existing rows.
								Dim_ADODB_Command.CommandText = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & " WHERE tin000 = " & CStr(intTool + 20) _
									& " AND int000 = " & CStr(lngUID) _
									& " AND tin001 = " & CStr(bytKub) _
									& " AND int001 = " & CStr(intRec) _
									& " AND int002 > 0"

								My.Settings.ADODB_ConnectionClass.BeginTrans()
								If Dim_ADODB_Command.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
									' Zeroing the counter makes the inserted rows get int002 1, 2,
									' 3 and so on. The old value is kept in intCount so that
									' GIPutRollback can restore it.
									Select Case intTbl
										Case 40
											intCount = WrkForm.t_0040_int002_Count
											WrkForm.t_0040_int002_Count = 0
										Case 50
											intCount = WrkForm.t_0050_int002_Count
											WrkForm.t_0050_int002_Count = 0
									End Select
									' Setting TrnForm arms the rollback in the outer Finally. It
									' is set only after a successful delete, so the failed-delete
									' branch below rolls back once, by itself.
									TrnForm = WrkForm
								Else
									Call GlobB.Log(3, Dim_ADODB_Command.Exception, EventLogEntryType.Warning)
									My.Settings.ADODB_ConnectionClass.RollbackTrans()

									K304_GIPut = False
									Exit Function
								End If

								Call ModuB.PBar(4, 0, "")

								' intGyo is the current depth below the top rows. It is passed by
								' reference into K304_GIUpd as lngKai.
								intLevel_Car = intLevel
								intGyo = 0

								' For 10, GIEbnCyo becomes the 金額 of the first row whose ID1 is
								' 10, or 0 when there is none. It is the base of the rea010
								' percentage in both insert helpers. For 13 it stays 0.
								Select Case strKub
									Case 10
										For Each tblWork As DataTable In ds.Tables
											If tblWork.TableName = "明細情報" Then
												For Each objRowsWork As DataRow In tblWork.Select("ID1 = 10")
													If Not IsDBNull(objRowsWork("金額")) Then
														GIEbnCyo = CDec(objRowsWork("金額"))
													Else
														GIEbnCyo = 0
													End If
													Exit For
												Next
											End If
										Next
										intSheet = 0
									Case 13
										intSheet = 0
								End Select

								For Each tblWork As DataTable In ds.Tables
									If tblWork.TableName = "明細情報" Then
										' Select is evaluated once, so putting each row's ID1 into
										' intSheet does not change the filter. Rows are taken in
										' Line order, which decides their int002 numbers.
										For Each objRowsWork As DataRow In tblWork.Select("ParentID = " & intSheet.ToString, "Line")
											intSheet = CInt(objRowsWork("ID1"))
											If Not IsDBNull(objRowsWork("名称")) Then
												strNam = CStr(objRowsWork("名称"))
											Else
												strNam = ""
											End If
											If Not IsDBNull(objRowsWork("規格")) Then
												strKik = CStr(objRowsWork("規格"))
											Else
												strKik = ""
											End If

											Call ModuB.PBar(2, 0, "設計書 読込中 " & strNam & " " & strKik)

											If Not IsDBNull(objRowsWork("備考")) Then
												strEbnCyo = CStr(objRowsWork("備考"))
											Else
												strEbnCyo = ""
											End If
											If Not IsDBNull(objRowsWork("単位")) Then
												strTan = CStr(objRowsWork("単位"))
											Else
												strTan = ""
											End If
											If Not IsDBNull(objRowsWork("数量")) Then
												curSuu = CDec(objRowsWork("数量"))
											Else
												curSuu = 0
											End If
											If Not IsDBNull(objRowsWork("算定数量")) Then
												curKin = CDec(objRowsWork("算定数量"))
											Else
												curKin = 0
											End If
											If Not IsDBNull(objRowsWork("金額")) Then
												curCyo = CDec(objRowsWork("金額"))
											Else
												curCyo = 0
											End If
											If Not IsDBNull(objRowsWork("区分")) Then
												strEbnTan = CStr(objRowsWork("区分"))
											Else
												' A missing 区分 becomes a space, which matches none
												' of the categories tested below.
												strEbnTan = " "
											End If

											' Only 10 and 13 insert rows. For 10 a top row is
											' written only when its 区分 is C or B, and for 13 every
											' top row is written. The row's 金額 goes into the
											' helper's curKin and GIEbnCyo into its curCyo.
											Select Case strKub
												Case 10
													If strEbnTan = "C" Or strEbnTan = "B" Then
														If Not (K304_GIPutSet(WrkForm, strKub, intTool, lngUID, bytKub, intTbl, intRec, intSheet, dblRit, GIEbnCyo, strNam, strKik, strTan, curSuu, curCyo)) Then
															K304_GIPut = False
															Exit Function
														End If
													End If
												Case 13
													If Not (K304_GIPutSet(WrkForm, strKub, intTool, lngUID, bytKub, intTbl, intRec, intSheet, dblRit, GIEbnCyo, strNam, strKik, strTan, curSuu, curCyo)) Then
														K304_GIPut = False
														Exit Function
													End If
											End Select

											If strEbnTan = "B" Or strEbnTan = "C" Or strEbnTan = "J" Then
												If curKin = 0 Then
													dblValue = 0
												Else
													dblValue = dblRit * curSuu / curKin
												End If
											Else
												dblValue = dblRit * curSuu * curKin
											End If

											' Children are visited only under rows whose 区分 is A,
											' B, C or J, and only while the depth is below the
											' level limit.
											If strEbnTan = "A" Or strEbnTan = "B" Or strEbnTan = "C" Or strEbnTan = "J" Then
												If (intLevel_Car = 0) Or (intGyo < intLevel_Car) Then
													intGyo += 1

													' The empty string becomes the child call's strB01
													' and this row's name becomes its strB02, which
													' K304_GIUpdSet writes to vch010 for 10 in district
													' 86.
													Dim Dim_Short_Cst_Str_Cmt As String = ""
													Dim Dim_Short_Cst_Str_UID As String = strNam

													If K304_GIUpd(WrkForm, ds, strKub, intTool, lngUID, bytKub, intTbl, intRec, intSheet, intLevel_Car, intGyo, dblRit, GIEbnCyo, strEbnTan, Dim_Short_Cst_Str_Cmt, Dim_Short_Cst_Str_UID) = True Then
													Else
														K304_GIPut = False
														Exit Function
													End If
													' Restoring the depth after the call keeps the next
													' top row's children at depth 1.
													intGyo -= 1
												End If
											End If
										Next
									End If
								Next

								' Every insert succeeded, so the delete and the inserts become
								' permanent together. TrnForm is cleared at once so that the
								' Finally does not roll back a committed transaction if the
								' refresh below throws.
								My.Settings.ADODB_ConnectionClass.CommitTrans()
								TrnForm = Nothing
								' After the commit the form's grids are refreshed, each only when
								' M000B.M000Upd returns True. Table 40 goes through E300B for
								' FpSpread1, and table 50 through E400B for both spreads.
								Select Case intTbl
									Case 40
										If M000B.M000Upd(WrkForm) Then
											Dim_Short_Cst_Com = CInt(WrkForm.FpSpread1.Tag)

											Call E300B.E300Mei(WrkForm, Dim_Short_Cst_Com, 20, bytKub, intTbl, intRec, 0)
											Call E300B.E300Ole(WrkForm, Dim_Short_Cst_Com, 20, bytKub, intTbl, intRec, WrkForm.FpSpread1.Sheets(0).ActiveRowIndex)
										End If
									Case 50
										If M000B.M000Upd(WrkForm) Then
											Dim_Short_Cst_Com = CInt(WrkForm.FpSpread1.Tag)

											Call E400B.E400Mei(WrkForm, Dim_Short_Cst_Com, 20, bytKub, intTbl, intRec, 0)
											Call E400B.E400Ole(WrkForm, Dim_Short_Cst_Com, 20, bytKub, intTbl, intRec, WrkForm.FpSpread1.Sheets(0).ActiveRowIndex)

											Dim_Short_Cst_Com = CInt(WrkForm.FpSpread2.Tag)

											Call E400B.E400Mei(WrkForm, Dim_Short_Cst_Com, 20, bytKub, intTbl, intRec, WrkForm.FpSpread1.Sheets(0).ActiveRowIndex)
											Call E400B.E400Ole(WrkForm, Dim_Short_Cst_Com, 20, bytKub, intTbl, intRec, WrkForm.FPspread2.Sheets(0).ActiveRowIndex)
										End If
								End Select
							' A declined overwrite returns False with nothing deleted.
							Case DialogResult.No
								K304_GIPut = False
								Exit Function
						End Select
						Exit For
					End If
				End If
			Next

		Catch ex As Exception
			Call GlobB.Log(6, ex.Message, EventLogEntryType.Error)

			K304_GIPut = False
			Exit Function
		Finally
			' Runs on every exit, including the Exit Function calls inside the Try, so the
			' progress bar is always reset, and a load that failed after the delete is
			' rolled back with the form's count.
			If TrnForm IsNot Nothing Then GIPutRollback(TrnForm, intTbl, intCount)
			Call ModuB.PBar(4, 0, "")
			Call ModuB.PBar(1, 0, "")
		End Try

		' This line is also reached when no open form matches the tab; in that case nothing was
		' read or written.
		K304_GIPut = True
	End Function

	''' <summary>
	''' Inserts one top-level row into t_ plus the four-digit lngTbl, inside whatever transaction is
	''' open on the shared connection. It logs and returns False when the open, AddNew or Update
	''' fails or anything throws. The form counter may already have been incremented by then, and
	''' K304_GIPut's rollback restores it.
	''' </summary>
	Public Function K304_GIPutSet(ByRef Hyofrm As Object, _
								  ByRef intKub As Short, _
								  ByRef intTool As Short, _
								  ByRef lngUID As Integer, _
								  ByRef bytKub As Byte, _
								  ByRef lngTbl As Integer, _
								  ByRef lngRec As Integer, _
								  ByRef lng002 As Integer, _
								  ByRef dblRit As Double, _
								  ByRef curCyo As Decimal, _
								  ByRef strNam As String, _
								  ByRef strKik As String, _
								  ByRef strTan As String, _
								  ByRef curSuu As Decimal, _
								  ByRef curKin As Decimal) As Boolean
		'********************************************************************************
		'機能   :設計書明細レコード追加
		'
		'形式   :K304_GIPutSet(Hyofrm,intKub,intTool,lngUID,bytKub,lngTbl,lngRec,...)
		'
		'返り値 :True           追加成功
		'       False          追加失敗
		'********************************************************************************

		Dim Dim_ADODB_Recordset As New ADODB_Processing.Recordset
		Dim Dim_ADODB_Recordset_Array(3) As ADODB.Recordset

		Dim sMsg As String
		Dim sCollect As Object

		' No WHERE clause is added; the recordset is opened only to append a row.
		sMsg = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))

		If Dim_ADODB_Recordset.Open(My.Settings.ADODB_ConnectionClass, Dim_ADODB_Recordset_Array(3), sMsg, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

			Try

				If Dim_ADODB_Recordset.AddNew(Dim_ADODB_Recordset_Array(3)) Then

					' Each field first gets a default by its three-letter prefix: numeric prefixes
					' get 0, dat gets today's date, and vch and tex get an empty string. ima
					' fields are left alone. Fields not set below keep these defaults.
					For Each sCollect In Dim_ADODB_Recordset_Array(3).Fields

						Select Case Left(sCollect.Name, 3)
							Case "tin", "mon", "sin", "int", "rea"
								Dim_ADODB_Recordset_Array(3).Fields(sCollect.Name).Value = 0
							Case "dat"
								Dim_ADODB_Recordset_Array(3).Fields(sCollect.Name).Value = Today
							Case "ima"
							Case "vch", "tex"
								Dim_ADODB_Recordset_Array(3).Fields(sCollect.Name).Value = ""
						End Select
					Next

					' This is the same key as K304_GIPut's check and delete, so a later load finds
					' and replaces this row.
					Dim_ADODB_Recordset_Array(3).Fields("tin000").Value = intTool + 20
					Dim_ADODB_Recordset_Array(3).Fields("int000").Value = lngUID
					Dim_ADODB_Recordset_Array(3).Fields("tin001").Value = bytKub
					Dim_ADODB_Recordset_Array(3).Fields("int001").Value = lngRec

					' The counter is incremented before use, so after K304_GIPut zeroes it the
					' first row gets 1. K304_GIUpdSet shares the counter, so rows are numbered in
					' the depth-first order they are written.
					Select Case lngTbl
						Case 40
							Hyofrm.t_0040_int002_Count += 1
							Dim_ADODB_Recordset_Array(3).Fields("int002").Value = Hyofrm.t_0040_int002_Count
						Case 50
							Hyofrm.t_0050_int002_Count += 1
							Dim_ADODB_Recordset_Array(3).Fields("int002").Value = Hyofrm.t_0050_int002_Count
					End Select

					Select Case intKub
						Case 10
							' Only district 86 writes columns for 10; districts 87 to 89 keep the
							' defaults.
							Select Case GlobB.Database_District
								Case 86
									Dim_ADODB_Recordset_Array(3).Fields("vch010").Value = ""
									Dim_ADODB_Recordset_Array(3).Fields("vch011").Value = strNam
									Dim_ADODB_Recordset_Array(3).Fields("vch012").Value = strKik
									Dim_ADODB_Recordset_Array(3).Fields("vch013").Value = strTan
									' Adding 0.5 before Int rounds half up: 3.5 becomes 4, and 2.4
									' becomes 2.
									Dim_ADODB_Recordset_Array(3).Fields("int010").Value = Int(CDbl(curSuu) * dblRit + 0.5)
									' rea010 is this row's amount as a percentage of the base
									' amount: 250 against a base of 1000 gives 25. A zero on
									' either side writes 0 instead of dividing.
									If curCyo <> 0 And curKin <> 0 Then
										Dim_ADODB_Recordset_Array(3).Fields("rea010").Value = CDec(curKin / curCyo * 100)
									Else
										Dim_ADODB_Recordset_Array(3).Fields("rea010").Value = 0
									End If
								Case 87
								Case 88
								Case 89
							End Select
						Case 13
							' Case 86 here is its own empty branch, because Select Case does not
							' fall through. Only district 87 writes columns for 13.
							Select Case GlobB.Database_District
								Case 89

								Case 86
								Case 87
									Dim_ADODB_Recordset_Array(3).Fields("vch010").Value = strNam
									Dim_ADODB_Recordset_Array(3).Fields("vch011").Value = strKik
									Dim_ADODB_Recordset_Array(3).Fields("vch012").Value = ""
									Dim_ADODB_Recordset_Array(3).Fields("vch013").Value = ""
									Dim_ADODB_Recordset_Array(3).Fields("vch014").Value = strTan
									Dim_ADODB_Recordset_Array(3).Fields("int010").Value = Int(CDbl(curSuu) * dblRit + 0.5)
									Dim_ADODB_Recordset_Array(3).Fields("int011").Value = Int(CDbl(curSuu) * dblRit + 0.5)
								Case 88

							End Select
					End Select

					' A failed Update cancels the pending new row before returning False.
					If Dim_ADODB_Recordset.Update(Dim_ADODB_Recordset_Array(3)) = True Then

					Else
						Call GlobB.Log(1, Dim_ADODB_Recordset.Exception, EventLogEntryType.Warning)
						Call Dim_ADODB_Recordset.CancelUpdate(Dim_ADODB_Recordset_Array(3))
						K304_GIPutSet = False
						Exit Function
					End If

				Else
					Call GlobB.Log(2, Dim_ADODB_Recordset.Exception, EventLogEntryType.Warning)

					K304_GIPutSet = False
					Exit Function
				End If

			Catch ex As Exception
				Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)

				K304_GIPutSet = False
				Exit Function
			Finally
				' Closes the recordset on every path, including the early returns.
				Call Dim_ADODB_Recordset.Close(Dim_ADODB_Recordset_Array(3))
			End Try

		Else
			Call GlobB.Log(4, Dim_ADODB_Recordset.Exception, EventLogEntryType.Warning)

			K304_GIPutSet = False
			Exit Function

		End If

		K304_GIPutSet = True

	End Function

	''' <summary>
	''' Writes the children of the row whose ID1 is lng004, then recurses into each child whose 区分
	''' is A, B, C or J. lngKai is the caller's depth counter, raised and lowered around each nested
	''' call, so it holds its entry value after a successful return. strByt is the parent's 区分,
	''' strB02 the parent's name and strB01 the grandparent's. The first failure returns False.
	''' </summary>
	Public Function K304_GIUpd(ByRef Hyofrm As Object, _
							   ds As DataSet, _
							   ByRef intKub As Short, _
							   ByRef intTool As Short, _
							   ByRef lngUID As Integer, _
							   ByRef bytKub As Byte, _
							   ByRef lngTbl As Integer, _
							   ByRef lngRec As Integer, _
							   ByRef lng004 As Integer, _
							   ByRef lngMax As Integer, _
							   ByRef lngKai As Integer, _
							   ByRef dblRit As Double, _
							   ByRef curCyo As Decimal, _
							   ByRef strByt As String, _
							   ByRef strB01 As String, _
							   ByRef strB02 As String) As Boolean
		'********************************************************************************
		'機能   : 下位明細レコード作成関数
		'
		'形式   : K304_GIUpd(Hyofrm, ds, ..., lng004, lngMax, lngKai, ...)
		'
		'返り値 : True    - 正常
		'         False   - 異常終了
		'********************************************************************************

		Dim strNam As String
		Dim strKik As String
		Dim strTan As String
		Dim curSuu As Decimal
		Dim curKin As Decimal
		Dim curSan As Decimal
		Dim intSheet As Integer
		Dim strEbnTan As String
		Dim dblValue As Double

		For Each tblWork As DataTable In ds.Tables
			If tblWork.TableName = "明細情報" Then
				' Children are taken in Line order, so their int002 numbers follow that order.
				For Each objRowsWork As DataRow In tblWork.Select("ParentID = " & CStr(lng004), "Line")
					intSheet = CInt(objRowsWork("ID1"))
					If Not IsDBNull(objRowsWork("名称")) Then
						strNam = CStr(objRowsWork("名称"))
					Else
						strNam = ""
					End If
					If Not IsDBNull(objRowsWork("規格")) Then
						strKik = CStr(objRowsWork("規格"))
					Else
						strKik = ""
					End If

					Call ModuB.PBar(2, 0, "設計書 読込中 " & strNam & " " & strKik)

					If Not IsDBNull(objRowsWork("単位")) Then
						strTan = CStr(objRowsWork("単位"))
					Else
						strTan = ""
					End If
					If Not IsDBNull(objRowsWork("数量")) Then
						curSuu = CDec(objRowsWork("数量"))
					Else
						curSuu = 0
					End If
					If Not IsDBNull(objRowsWork("金額")) Then
						curKin = CDec(objRowsWork("金額"))
					Else
						curKin = 0
					End If
					If Not IsDBNull(objRowsWork("区分")) Then
						strEbnTan = CStr(objRowsWork("区分"))
					Else
						strEbnTan = " "
					End If

					' For 10 the test is on strByt, the parent's 区分, not on this row's, so every
					' child of a C or B row is written. For 13 every child is written.
					Select Case intKub
						Case 10
							If strByt = "C" Or strByt = "B" Then

								' curCyo is the base amount, passed down unchanged from
								' K304_GIPut. curKin is this row's 金額.
								If Not (K304_GIUpdSet(Hyofrm, intKub, intTool, lngUID, bytKub, lngTbl, lngRec, intSheet, lngKai, dblRit, curCyo, strB01, strB02, strNam, strKik, strTan, curSuu, curKin)) Then
									K304_GIUpd = False
									Exit Function
								End If
							End If

						Case 13
							If Not (K304_GIUpdSet(Hyofrm, intKub, intTool, lngUID, bytKub, lngTbl, lngRec, intSheet, lngKai, dblRit, curCyo, strB01, strB02, strNam, strKik, strTan, curSuu, curKin)) Then
								K304_GIUpd = False
								Exit Function
							End If
					End Select

					If strEbnTan = "B" Or strEbnTan = "C" Or strEbnTan = "J" Then
						If curSan = 0 Then
							dblValue = 0
						Else
							dblValue = dblRit * CDbl(curSuu) / CDbl(curSan)
						End If
					Else
						dblValue = dblRit * CDbl(curSuu) * CDbl(curSan)
					End If

					If strEbnTan = "A" Or strEbnTan = "B" Or strEbnTan = "C" Or strEbnTan = "J" Then
						' With lngMax 2, a call at depth 1 recurses to depth 2. A call at depth 2
						' stops, because 2 is not below 2.
						If (lngMax = 0) Or (lngKai < lngMax) Then
							lngKai += 1

							' Shifts the names down one level: the parent's name becomes strB01
							' and this row's name becomes strB02 for the grandchildren.
							Dim Dim_Short_Cst_Str_Cmt As String = strB02
							Dim Dim_Short_Cst_Str_UID As String = strNam

							If K304_GIUpd(Hyofrm, ds, intKub, intTool, lngUID, bytKub, lngTbl, lngRec, intSheet, lngMax, lngKai, dblRit, curCyo, strEbnTan, Dim_Short_Cst_Str_Cmt, Dim_Short_Cst_Str_UID) = True Then
							Else
								K304_GIUpd = False
								Exit Function
							End If
							lngKai -= 1
						End If
					End If
				Next
			End If
		Next

		K304_GIUpd = True
	End Function

	''' <summary>
	''' Inserts one row below the top level, with the same defaults, key and int002 numbering as
	''' K304_GIPutSet. Only the column values differ, depending on lngKai and the names passed down.
	''' </summary>
	Public Function K304_GIUpdSet(ByRef Hyofrm As Object, _
								  ByRef intKub As Short, _
								  ByRef intTool As Short, _
								  ByRef lngUID As Integer, _
								  ByRef bytKub As Byte, _
								  ByRef lngTbl As Integer, _
								  ByRef lngRec As Integer, _
								  ByRef lng002 As Integer, _
								  ByRef lngKai As Integer, _
								  ByRef dblRit As Double, _
								  ByRef curCyo As Decimal, _
								  ByRef strB01 As String, _
								  ByRef strB02 As String, _
								  ByRef strNam As String, _
								  ByRef strKik As String, _
								  ByRef strTan As String, _
								  ByRef curSuu As Decimal, _
								  ByRef curKin As Decimal) As Boolean
		'********************************************************************************
		'機能   :下位明細レコード追加
		'
		'形式   :K304_GIUpdSet(Hyofrm,intKub,intTool,lngUID,bytKub,lngTbl,lngRec,...)
		'
		'返り値 :True           追加成功
		'       False          追加失敗
		'********************************************************************************

		Dim Dim_ADODB_Recordset As New ADODB_Processing.Recordset
		Dim Dim_ADODB_Recordset_Array(3) As ADODB.Recordset

		Dim sMsg As String
		Dim sCollect As Object

		sMsg = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))

		If Dim_ADODB_Recordset.Open(My.Settings.ADODB_ConnectionClass, Dim_ADODB_Recordset_Array(3), sMsg, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

			Try
				If Dim_ADODB_Recordset.AddNew(Dim_ADODB_Recordset_Array(3)) Then

					For Each sCollect In Dim_ADODB_Recordset_Array(3).Fields

						Select Case Left(sCollect.Name, 3)
							Case "tin", "mon", "sin", "int", "rea"
								Dim_ADODB_Recordset_Array(3).Fields(sCollect.Name).Value = 0
							Case "dat"
								Dim_ADODB_Recordset_Array(3).Fields(sCollect.Name).Value = Today
							Case "ima"
							Case "vch", "tex"
								Dim_ADODB_Recordset_Array(3).Fields(sCollect.Name).Value = ""
						End Select
					Next

					Dim_ADODB_Recordset_Array(3).Fields("tin000").Value = intTool + 20
					Dim_ADODB_Recordset_Array(3).Fields("int000").Value = lngUID
					Dim_ADODB_Recordset_Array(3).Fields("tin001").Value = bytKub
					Dim_ADODB_Recordset_Array(3).Fields("int001").Value = lngRec

					Select Case lngTbl
						Case 40
							Hyofrm.t_0040_int002_Count += 1
							Dim_ADODB_Recordset_Array(3).Fields("int002").Value = Hyofrm.t_0040_int002_Count
						Case 50
							Hyofrm.t_0050_int002_Count += 1
							Dim_ADODB_Recordset_Array(3).Fields("int002").Value = Hyofrm.t_0050_int002_Count
					End Select

					Select Case intKub
						Case 10
							Select Case GlobB.Database_District
								Case 86
									' vch010 holds the name of the row this one sits under.
									Dim_ADODB_Recordset_Array(3).Fields("vch010").Value = strB02
									Dim_ADODB_Recordset_Array(3).Fields("vch011").Value = strNam
									Dim_ADODB_Recordset_Array(3).Fields("vch012").Value = strKik
									Dim_ADODB_Recordset_Array(3).Fields("vch013").Value = strTan
									Dim_ADODB_Recordset_Array(3).Fields("int010").Value = Int(CDbl(curSuu) * dblRit + 0.5)

									' Here dblRit also scales the amount: 300 with a ratio of 1
									' against a base of 1200 gives 25. A zero amount, ratio or
									' base writes 0.
									If curCyo <> 0 And dblRit <> 0 And curKin <> 0 Then
										Dim_ADODB_Recordset_Array(3).Fields("rea010").Value = CDbl(curKin) * dblRit / CDbl(curCyo) * 100
									Else
										Dim_ADODB_Recordset_Array(3).Fields("rea010").Value = 0
									End If
								Case 87
								Case 88
								Case 89
							End Select
						Case 13
							' As in K304_GIPutSet, only district 87 writes columns for 13, because
							' the empty Case 86 does not fall through.
							Select Case GlobB.Database_District
								Case 89

								Case 86
								Case 87
									' At depth 1 the name and spec go to vch011 and vch012, and
									' deeper rows put them in vch012 and vch013. Top rows from
									' K304_GIPutSet use vch010 and vch011, so each level sits one
									' column further right, and every level past the first shares
									' the last position.
									Select Case lngKai
										Case 1
											Dim_ADODB_Recordset_Array(3).Fields("vch010").Value = ""
											Dim_ADODB_Recordset_Array(3).Fields("vch011").Value = strNam
											Dim_ADODB_Recordset_Array(3).Fields("vch012").Value = strKik
											Dim_ADODB_Recordset_Array(3).Fields("vch013").Value = ""
											Dim_ADODB_Recordset_Array(3).Fields("vch014").Value = strTan
										Case Else
											Dim_ADODB_Recordset_Array(3).Fields("vch010").Value = ""
											Dim_ADODB_Recordset_Array(3).Fields("vch011").Value = ""
											Dim_ADODB_Recordset_Array(3).Fields("vch012").Value = strNam
											Dim_ADODB_Recordset_Array(3).Fields("vch013").Value = strKik
											Dim_ADODB_Recordset_Array(3).Fields("vch014").Value = strTan
									End Select
									Dim_ADODB_Recordset_Array(3).Fields("int010").Value = Int(CDbl(curSuu) * dblRit + 0.5)
									Dim_ADODB_Recordset_Array(3).Fields("int011").Value = Int(CDbl(curSuu) * dblRit + 0.5)
								Case 88

							End Select
					End Select

					' A failed Update cancels the pending new row before returning False.
					If Dim_ADODB_Recordset.Update(Dim_ADODB_Recordset_Array(3)) = True Then

					Else
						Call GlobB.Log(1, Dim_ADODB_Recordset.Exception, EventLogEntryType.Warning)
						Call Dim_ADODB_Recordset.CancelUpdate(Dim_ADODB_Recordset_Array(3))
						K304_GIUpdSet = False
						Exit Function
					End If

				Else
					Call GlobB.Log(2, Dim_ADODB_Recordset.Exception, EventLogEntryType.Warning)

					K304_GIUpdSet = False
					Exit Function

				End If

			Catch ex As Exception
				Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)

				K304_GIUpdSet = False
				Exit Function

			Finally
				Call Dim_ADODB_Recordset.Close(Dim_ADODB_Recordset_Array(3))

			End Try

		Else
			Call GlobB.Log(4, Dim_ADODB_Recordset.Exception, EventLogEntryType.Warning)

			K304_GIUpdSet = False
			Exit Function

		End If
		K304_GIUpdSet = True
	End Function

	' Rolls back the open transaction of a design-document load that failed after its delete, and puts the
	' form's int002 count back (K301_GIPut to K304_GIPut).
	Public Sub GIPutRollback(ByVal TrnForm As Object, ByVal intTbl As Integer, ByVal intCount As Integer)
		' Runs on the shared connection, so it undoes the delete and every insert made since
		' K304_GIPut's BeginTrans.
		My.Settings.ADODB_ConnectionClass.RollbackTrans()
		' Only tables 40 and 50 keep a counter on the form, matching the reset in K304_GIPut.
		Select Case intTbl
			Case 40
				TrnForm.t_0040_int002_Count = intCount
			Case 50
				TrnForm.t_0050_int002_Count = intCount
		End Select
	End Sub
End Module
