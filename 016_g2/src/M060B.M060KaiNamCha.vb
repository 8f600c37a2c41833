' Updates one row of the t_2060 table and then walks back through the rows it links to. The row is
' found by tin000 (bytKub + 20), int000 (the form's lngRec) and int001 (a sequence number taken
' from strKey). Its vch010 is set to strTxt and its int002 gives the previous sequence number. The
' function then follows int002 from row to row, setting tin001 to 3 where allowed. It returns True
' on any failure and False only when the whole walk completes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB

Partial Module M060B
	
	Public Function M060KaiNamCha(ByRef frm As M060F, ByRef strKey As String, ByRef strTxt As String) As Boolean
		'================================================================================
		'   返り値    : TRUE=異常終了
		'
		'   機能説明  : 使用データ：通訳(t_2060)
		'
		'================================================================================
		
		Dim objRs As New ADODB_Processing.Recordset
		Dim bytKub As Byte
		Dim strSQL As String
		Dim strTable As String
		Dim lngRec, lngChkSeqNo, lngPreSeqNo, lngReturn As Integer
		
		Dim rsSet(0) As Recordset
		
		' True means failure. Every early Exit Function keeps it, including an empty strTxt, which
		' returns before any database access.
		M060KaiNamCha = True
		
		If strTxt = vbNullString Then
			Exit Function
		End If
		
		strTable = "t_2060"
		
		bytKub = frm.bytKub
		lngRec = frm.lngRec
		' Drops the first character of strKey, so "K12" gives 12. A non-numeric remainder throws
		' here, outside any Try.
		lngChkSeqNo = CInt(Mid(strKey, 2))
		
		' With bytKub = 1 the filter is tin000 = 21.
		strSQL = "SELECT int002, tin001, vch010 FROM " & strTable _
			   & " WHERE tin000 = " & bytKub + 20 & " AND int000 = " & lngRec & " AND int001 = " & lngChkSeqNo
		
		If objRs.Open(My.Settings.ADODB_ConnectionClass, rsSet(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
			With rsSet(0)
				Try
					If .BOF = False And .EOF = False Then
						'該当の通訳内容ﾎﾟｲﾝﾙﾀSeqNo
						lngPreSeqNo = .Fields("int002").Value
						'処理権
						If lngChkSeqNo < frm.lngUser Then .Fields("tin001").Value = 1
						'通訳内容
						.Fields("vch010").Value = strTxt
						
						' On success, intChange = -1 is the signal for the form to redisplay.
						If objRs.Update(rsSet(0)) = True Then
							'画面を再表示する
							frm.intChange = -1
						Else
							lngReturn = 1
							GlobB.Log(lngReturn, objRs.Exception)
							objRs.CancelUpdate(rsSet(0))
							Exit Function
						End If
					Else
						VB.Beep()
						MessageBox.Show("既に削除されています。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
						Exit Function
					End If
				Catch exp As Exception
					lngReturn = 2
					GlobB.Log(lngReturn, exp.Message, EventLogEntryType.Error)
					Exit Function
				Finally
					' Finally closes the recordset on every path, including the Exit Function
					' calls inside the Try.
					objRs.Close(rsSet(0))
				End Try
			End With
		Else
			lngReturn = 6
			GlobB.Log(lngReturn, objRs.Exception)
			Exit Function
		End If
		
		'変更すべき前登録データの処理権をR に設定
		Do While lngPreSeqNo <> 0
			
			' Each pass reads the row for lngPreSeqNo and follows its int002 to the next one,
			' until int002 is 0.
			strSQL = "SELECT int002, tin001 FROM " & strTable _
				   & " WHERE tin000 = " & bytKub + 20 & " AND int000 = " & lngRec _
				   & " AND int001 = " & lngPreSeqNo
			
			If objRs.Open(My.Settings.ADODB_ConnectionClass, rsSet(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
				With rsSet(0)
					Try
						If .BOF = False And .EOF = False Then
							
							' Only rows whose sequence number is below lngUser are changed. Null
							' and 0 both become 3; other values are kept, but int002 is still
							' followed.
							If lngPreSeqNo < frm.lngUser Then
								If IsDBNull(.Fields("tin001").Value) = True Then
									.Fields("tin001").Value = 3
									If objRs.Update(rsSet(0)) = False Then
										lngReturn = 3
										GlobB.Log(lngReturn, objRs.Exception)
										objRs.CancelUpdate(rsSet(0))
										Exit Function
									End If
								ElseIf .Fields("tin001").Value = 0 Then
									.Fields("tin001").Value = 3
									If objRs.Update(rsSet(0)) = False Then
										lngReturn = 7
										GlobB.Log(lngReturn, objRs.Exception)
										objRs.CancelUpdate(rsSet(0))
										Exit Function
									End If
								End If
							End If
							
							'次の前登録データSeqNo
							lngPreSeqNo = .Fields("int002").Value
						Else
							' A missing row ends the walk normally, so the function can still
							' return False.
							lngPreSeqNo = 0
						End If
					Catch exp As Exception
						lngReturn = 4
						GlobB.Log(lngReturn, exp.Message, EventLogEntryType.Error)
						Exit Function
					Finally
						objRs.Close(rsSet(0))
					End Try
				End With
			Else
				' An open failure ends the walk and the function reports failure.
				lngReturn = 5
				GlobB.Log(lngReturn, objRs.Exception)
				Exit Function
			End If
		Loop 
		
		M060KaiNamCha = False
		
	End Function
End Module
