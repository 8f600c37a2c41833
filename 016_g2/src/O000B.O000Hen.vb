' Updates and clears per-item settings rows for two forms, J000F and O000F, and sets up the list
' view those forms show. J000F uses the t_0012/t_0013 tables and O000F uses t_1012/t_1013. O000Hen
' writes a new kind value onto each parent row matching the form's keys. For each of those rows it
' then deletes the child rows and rebuilds them from the list T100New fills. O000HenDel removes
' parent rows whose int010 lies outside 30 to 39, together with their child rows, deleting the
' children first. Option Strict Off lets frm be late-bound, so its Name, intTool, lngUID, lngMID
' and ImText members are resolved at run time.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Module O000B

	''' <summary>
	''' Returns True only when every parent row was updated and every child set was rebuilt. The
	''' first failure logs a code from 1 to 8 and returns False, and ImText(11) is then left
	''' unchanged.
	''' </summary>
	Public Function O000Hen(ByRef frm As Object, ByRef intKub As Short) As Boolean


		Dim cmd As New ADODB_Processing.Command
		Dim rs1 As New ADODB_Processing.Recordset

		Dim rs(1) As ADODB.Recordset
		Dim strSQL As String = ""

		' The key tin000 is frm.intTool + 30, so a tool of 2 matches tin000 = 32. J000F rows are
		' also narrowed by lngMID; O000F rows are not.
		If frm.Name = "J000F" Then
			strSQL = SQL_SELECT_FROM("t_0012") & _
					" WHERE tin000 = " & frm.intTool + 30 & _
					" AND int000 = " & frm.lngUID & _
					" AND int001 = " & frm.lngMID & _
					" ORDER BY int002"

		ElseIf frm.Name = "O000F" Then
			strSQL = SQL_SELECT_FROM("t_1012") & _
					" WHERE tin000 = " & frm.intTool + 30 & _
					" AND int000 = " & frm.lngUID & _
					" ORDER BY int001"

		End If

		' Uses a dynamic cursor with optimistic locking because sin000 is written back into each
		' row below.
		If rs1.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

			Try
				If rs1.MoveFirst(rs(0)) Then
					Do While rs(0).EOF = False

						' Reads the row's keys before Update, so the delete and rebuild below use
						' this row's values.
						Dim Lbltma As Byte = rs(0).Fields("tin010").Value
						Dim intToolMode As Integer = rs(0).Fields("int010").Value
						Dim lngTmaKoumoku_MID As Integer = rs(0).Fields("int011").Value
						Dim lngTmaKoumoku_PID As Integer = rs(0).Fields("int012").Value

						rs(0).Fields("sin000").Value = intKub

						' Child rows are touched only after the parent update succeeds. A failed
						' update is cancelled and logged as code 6.
						If rs1.Update(rs(0)) Then
							'------------------------------------------------------------------------------------------------------------------ 削除
							If frm.Name = "J000F" Then
								' J000F children are matched on the parent's int012 and O000F
								' children on its int011, so the item's old set is removed before
								' new rows are appended.
								strSQL = "DELETE FROM t_0013" & _
										" WHERE tin000 = " & frm.intTool + 30 & _
										" AND int000 = " & frm.lngUID & _
										" AND int001 = " & frm.lngMID & _
										" AND int002 = " & lngTmaKoumoku_PID

							ElseIf frm.Name = "O000F" Then
								strSQL = "DELETE FROM t_1013" & _
										" WHERE tin000 = " & frm.intTool + 30 & _
										" AND int000 = " & frm.lngUID & _
										" AND int001 = " & lngTmaKoumoku_MID

							End If

							cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
							cmd.CommandText = strSQL

							If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then

							Else
								Log(1, cmd.Exception, EventLogEntryType.Warning)
								Return False
							End If
							'------------------------------------------------------------------------------------------------------------------ 設定
							If frm.Name = "J000F" Then
								strSQL = SQL_SELECT_FROM("t_0013")
							ElseIf frm.Name = "O000F" Then
								strSQL = SQL_SELECT_FROM("t_1013")
							End If

							' Opens the child table with no filter, because here it is used only
							' to append rows.
							If rs1.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

								Try
									Dim cho(0) As Integer

									If T100New(Lbltma, intToolMode, lngTmaKoumoku_MID, lngTmaKoumoku_PID, cho, intKub, "", "") Then
									End If

									' cho starts with one element and index 0 is skipped, so the
									' loop runs only if T100New grows the array. With four
									' entries, indices 1 to 3 become rows numbered 1 to 3 in
									' int003 (J000F) or int002 (O000F), each holding its value in
									' int010.
									For i As Integer = 1 To cho.Count - 1
										If IsDBNull(cho(i)) = False And Len(cho(i)) > 0 Then

											If rs1.AddNew(rs(1)) Then
												rs(1).Fields("tin000").Value = frm.intTool + 30
												rs(1).Fields("int000").Value = frm.lngUID

												If frm.Name = "J000F" Then
													rs(1).Fields("int001").Value = frm.lngMID
													rs(1).Fields("int002").Value = lngTmaKoumoku_PID
													rs(1).Fields("int003").Value = i

												ElseIf frm.Name = "O000F" Then
													rs(1).Fields("int001").Value = lngTmaKoumoku_MID
													rs(1).Fields("int002").Value = i

												End If

												Dim lngKeyValue As Integer = cho(i)
												rs(1).Fields("int010").Value = lngKeyValue

												If rs1.Update(rs(1)) Then
												Else
													Log(2, rs1.Exception, EventLogEntryType.Warning)
													rs1.CancelUpdate(rs(1))
													' A Return inside these Try blocks still runs each
													' Finally, so rs(1) and then rs(0) are closed on
													' every exit path.
													Return False
												End If
											Else
												Log(3, rs1.Exception, EventLogEntryType.Warning)
												Return False
											End If
										End If
									Next

								Catch ex As Exception
									Log(4, ex.Message, EventLogEntryType.Error)
									Return False

								Finally
									''now close the recordset
									rs1.Close(rs(1))
								End Try
							Else
								Log(5, rs1.Exception, EventLogEntryType.Warning)
								Return False
							End If
						Else
							Log(6, rs1.Exception, EventLogEntryType.Warning)
							rs1.CancelUpdate(rs(0))
							Return False
						End If
						' Advances only after an item has fully succeeded, since every failure
						' above has already returned.
						rs(0).MoveNext()
					Loop
				End If

			Catch ex As Exception
				Log(7, ex.Message, EventLogEntryType.Error)
				Return False

			Finally
				''now close the recordset
				rs1.Close(rs(0))
			End Try

		Else
			Log(8, rs1.Exception, EventLogEntryType.Warning)
			Return False
		End If

		' Reached only when all rows succeeded. The text shows Kind_Get's label for the kind,
		' while Tag keeps the raw number.
		frm.ImText(11).Text = Kind_Get(intKub)
		frm.ImText(11).Tag = intKub
		Return True

	End Function

	''' <summary>
	''' Rows with int010 between 30 and 39 are kept. A row with int010 = 35 survives, while 29 or 40
	''' is deleted together with its child rows. Returns False at the first failure, with log code 1
	''' to 4.
	''' </summary>
	Public Function O000HenDel(ByRef frm As Object) As Boolean


		Dim cmd As New ADODB_Processing.Command
		Dim rs1 As New ADODB_Processing.Recordset

		Dim rs(1) As ADODB.Recordset
		Dim strSQL As String = ""

		If frm.Name = "J000F" Then
			strSQL = SQL_SELECT_FROM("t_0012") & _
					" WHERE tin000 = " & frm.intTool + 30 & _
					" AND int000 = " & frm.lngUID & _
					" AND int001 = " & frm.lngMID & _
					" AND (int010 < 30 OR int010 > 39) ORDER BY int002"
		ElseIf frm.Name = "O000F" Then
			strSQL = SQL_SELECT_FROM("t_1012") & _
					" WHERE tin000 = " & frm.intTool + 30 & _
					" AND int000 = " & frm.lngUID & _
					" AND (int010 < 30 OR int010 > 39) ORDER BY int001"
		End If

		' A forward-only, read-only cursor is enough here because this pass only reads keys. The
		' parent rows are removed afterwards by a single statement.
		If rs1.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
			Try
				If rs1.MoveFirst(rs(0)) Then
					Do While rs(0).EOF = False
						' Children are deleted first because their keys come from the parent rows.
						' Deleting the parents first would leave nothing to find the children by.
						If frm.Name = "J000F" Then
							'------------------------------------------------------------------------------------------------------------------ 設定 削除
							strSQL = "DELETE FROM t_0013" & _
									" WHERE tin000 = " & frm.intTool + 30 & _
									" AND int000 = " & frm.lngUID & _
									" AND int001 = " & frm.lngMID & _
									" AND int002 = " & rs(0).Fields("int002").Value

						ElseIf frm.Name = "O000F" Then
							'------------------------------------------------------------------------------------------------------------------ 設定 削除
							strSQL = "DELETE FROM t_1013" & _
									" WHERE tin000 = " & frm.intTool + 30 & _
									" AND int000 = " & frm.lngUID & _
									" AND int001 = " & rs(0).Fields("int001").Value

						End If

						cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
						cmd.CommandText = strSQL

						If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
						Else
							Log(1, cmd.Exception, EventLogEntryType.Warning)
							Return False
						End If

						rs(0).MoveNext()
					Loop
				End If

			Catch ex As Exception
				Log(2, ex.Message, EventLogEntryType.Error)
				Return False

			Finally
				''now close the recordset
				rs1.Close(rs(0))
			End Try
		Else
			Log(3, rs1.Exception, EventLogEntryType.Warning)
			Return False
		End If
        '---------------------------------------------------------------------------------------------------------------------------------- 自動発生 削除
		If frm.Name = "J000F" Then
			' Uses the same filter as the select above, so the parents whose children were just
			' cleared are the ones removed.
			strSQL = "DELETE FROM t_0012" & _
					" WHERE tin000 = " & frm.intTool + 30 & _
					" AND int000 = " & frm.lngUID & _
					" AND int001 = " & frm.lngMID & _
					" AND (int010 < 30 OR int010 > 39)"
		ElseIf frm.Name = "O000F" Then
			strSQL = "DELETE FROM t_1012" & _
					" WHERE tin000 = " & frm.intTool + 30 & _
					" AND int000 = " & frm.lngUID & _
					" AND (int010 < 30 OR int010 > 39)"
		End If

		cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
		cmd.CommandText = strSQL

		If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
		Else
			Log(4, cmd.Exception, EventLogEntryType.Warning)
			Return False
		End If
		Return True

	End Function

    '----------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub O000LVC(ByRef frm As Object)

        ' Adds ten visible columns of 2000 twips each, converted to pixels, followed by five
        ' zero-width columns. The TextAlign indexes below depend on this add order, so inserting a
        ' column shifts them.
        With CType(frm.ListView(0), ListView)
            .AllowColumnReorder = True

            .Columns.Add("項目名", CInt(TwipsToPixelsX(2000)))
            .Columns.Add("Ｎｏ", CInt(TwipsToPixelsX(2000)))
            .Columns.Add("区分", CInt(TwipsToPixelsX(2000)))
            .Columns.Add("タイプ", CInt(TwipsToPixelsX(2000)))
            .Columns.Add("入力順", CInt(TwipsToPixelsX(2000)))
            ' Indexes 4, 6, 7, 8 and 9 are right-aligned, while index 5 (変更前) keeps the default
            ' alignment.
            .Columns(4).TextAlign = HorizontalAlignment.Right

            .Columns.Add("変更前", CInt(TwipsToPixelsX(2000)))
            .Columns.Add("方向", CInt(TwipsToPixelsX(2000)))
            .Columns(6).TextAlign = HorizontalAlignment.Right

            .Columns.Add("開始", CInt(TwipsToPixelsX(2000)))
            .Columns(7).TextAlign = HorizontalAlignment.Right

            .Columns.Add("終了", CInt(TwipsToPixelsX(2000)))
            .Columns(8).TextAlign = HorizontalAlignment.Right

            .Columns.Add("ステップ", CInt(TwipsToPixelsX(2000)))
            .Columns(9).TextAlign = HorizontalAlignment.Right

            ' Zero width keeps these five columns out of sight; they occupy indexes 10 to 14.
            .Columns.Add("", CInt(TwipsToPixelsX(0)))
            .Columns.Add("", CInt(TwipsToPixelsX(0)))
            .Columns.Add("", CInt(TwipsToPixelsX(0)))
            .Columns.Add("", CInt(TwipsToPixelsX(0)))
            .Columns.Add("", CInt(TwipsToPixelsX(0)))
        End With
    End Sub

End Module
