' Imports the Excel files the user picked into the folder selected in the form's tree view,
' storing each file as a pair of database rows. O000Ins reads a mode value and a folder id from
' the selected node's name. While it works it holds a lock on t_1000 for that mode, and it starts
' one Excel instance through late-bound COM. Each .xls or .xlsx file is copied to a temp folder,
' opened, reformatted and saved there, with .xlsx saved under a .xls name. The file is then
' recorded as a metadata row in t_1010, and its bytes are written to t_1011 under the same tin000
' and int000 key. On the first failure the function returns False with strException set, and rows
' already stored for earlier files are kept.
Partial Module O000B

    ''' <summary>
    ''' Excelファイル登録
    ''' </summary>
    Public Function O000Ins(ByVal frm As g2.T000F, ByRef FilePath() As String, ByRef strException As String) As Boolean
        ' Starts as the highest int000 already stored for this mode, or 0 when there is none, and
        ' rises by one for each stored file, so it is the key the t_1010 and t_1011 rows share.
        Dim intRet As Integer
        Dim con As New Common.Tool
        Dim recData As New ADODB_Processing.Recordset
        Dim ado(2) As ADODB.Recordset
        Dim intFOL000 As Integer
        Dim xlApp As Object = Nothing
        Dim xlBooks As Object = Nothing
        Dim xlBook As Object
        xlBook = Nothing
        Dim i As Integer
        Dim j As Integer
        Dim strFilePath As String
        Dim strFileName As String
        Dim strSQL As String
        ' Taken from the second character of the selected node's name, while the folder id comes
        ' from the third character onward; a node named "X1042" gives mode 1 and folder 42. A
        ' non-numeric character there throws before any lock is taken.
        Dim shtSDE1 As Short

        'モード設定
        shtSDE1 = CType(Mid(frm.TreeView(0).SelectedNode.Name, 2, 1), Short)

        '標準のフォルダへは追加できない
        If g2.N100F.intMode = 2 And shtSDE1 = 0 Then

            ' Mode 0 is the standard folder set, which cannot receive files while N100F.intMode is
            ' 2; at this point nothing is locked or opened yet.
            strException = "標準のフォルダへは追加できません。"
            Return False
        End If

        ' The text is parsed as a Long first, so a value outside Integer range throws an
        ' OverflowException here rather than being cut down.
        intFOL000 = CInt(CLng(Mid(frm.TreeView(0).SelectedNode.Name, 3)))

        'ロック
        If con.Lock(My.Settings.ADODB_ConnectionClass, "t_1000", shtSDE1) Then

            ' The t_1000 lock is held per mode value, and the Finally below releases it on every
            ' exit from this Try, including the early Returns.
            Try

                ' The PBar calls in the inner Finally run whether the import succeeds or fails.
                PBar(-1, 2, "ファイル 追加中")

                'プログレスバー
                PBar(4, 0, "")

                Try

                    ' One Excel instance serves all the files; it is late bound through
                    ' CreateObject, so every member used on it below is resolved at run time.
                    xlApp = CreateObject("Excel.Application")
                    xlBooks = xlApp.Workbooks
                    '*****************************************************************
                    'Where
                    '*****************************************************************
                    strSQL = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & shtSDE1 & " ORDER BY int000"

                    ' Rows of t_1010 for this mode are read in int000 order so that MoveLast lands
                    ' on the current highest int000. With no rows, intRet stays 0 and the first
                    ' file gets 1, and this same open recordset receives every new row.
                    If recData.Open(My.Settings.ADODB_ConnectionClass, ado(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                        Try

                            'int000インクリメンタル
                            If recData.MoveLast(ado(0)) Then

                                ' If the last int000 is 7, importing two files assigns them 8 and
                                ' 9.
                                intRet = ado(0).Fields("int000").Value
                            End If

                            ' Files with any other extension match no Case, so they are skipped
                            ' without an error or a record.
                            For i = 0 To FilePath.Length - 1

                                Dim file As New System.IO.FileInfo(FilePath(i))

                                Select Case file.Extension

                                    Case ".xls", ".xlsx"

                                        ' Below version 12.0 an .xlsx file is refused outright,
                                        ' while files earlier in the list have already been
                                        ' stored.
                                        If Excel_Version < 12.0 AndAlso file.Extension = ".xlsx" Then

                                            strException = file.Name & "　は種類が違います。"
                                            Return False

                                        End If

                                        ' The original name without its extension becomes the
                                        ' display name stored in vch010.
                                        strFilePath = file.Name.Substring(0, file.Name.Length - file.Extension.Length)
                                        ' The temp copy is named by its position in the list, such
                                        ' as temp0.xls or temp1.xlsx, so files that share a name
                                        ' do not collide in the temp folder.
                                        strFileName = "temp" & i & file.Extension

                                        ' Overwrite is True, so a leftover file with the same temp
                                        ' name is replaced; if the folder under the temp path does
                                        ' not exist, Copy throws and the Catch at the t_1010 level
                                        ' ends the import.
                                        System.IO.File.Copy(FilePath(i), System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFileName, True)

                                        Try

                                            xlBook = xlBooks.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFileName)

                                            ' Turns off Excel prompts, so Save and SaveAs do not
                                            ' stop to ask, for example about replacing an existing
                                            ' temp file.
                                            xlBook.Application.DisplayAlerts = False

                                            If Not xlBook Is Nothing Then

                                                ' Walks the sheets from last to first, making each
                                                ' one visible and hiding its gridlines and headings;
                                                ' because the first sheet is selected last, the
                                                ' workbook is saved with that sheet active.
                                                For j = xlBook.WorkSheets.Count - 1 To 0 Step -1

                                                    xlBook.Sheets(j + 1).Visible = True
                                                    xlBook.Sheets(j + 1).Select(True)
                                                    xlBook.Windows(1).DisplayGridlines = False
                                                    xlBook.Windows(1).DisplayHeadings = False
                                                Next

                                                If (Excel_Version >= 12.0) Then

                                                    If (file.Extension = ".xlsx") Then

                                                        ' The name switches to the .xls target so that the
                                                        ' stream load below reads the converted file, not
                                                        ' the .xlsx copy.
                                                        strFileName = "temp" & i & ".xls"
                                                        ' Writes a converted copy under the new name in the
                                                        ' same temp folder, and the .xlsx temp copy stays
                                                        ' there.
                                                        xlBook.SaveAs(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFileName, 56)

                                                    Else

                                                        ' An .xls file is saved in place, which keeps the
                                                        ' sheet changes made above.
                                                        xlBook.Save()

                                                    End If
                                                Else

                                                    xlBook.Save()

                                                End If
                                            End If

                                            If Not xlBook Is Nothing Then

                                                Try

                                                    ' The book has already been saved, so closing
                                                    ' without saving loses nothing; a failure here is
                                                    ' only logged, and the file still goes on to be
                                                    ' registered.
                                                    xlBook.Close(False)

                                                Catch ex As Exception

                                                    Log(1, ex.Message, EventLogEntryType.Error)
                                                Finally

                                                    MRComObject(xlBook)
                                                End Try
                                            End If
                                        Catch ex As Exception

                                            ' An error while opening or saving stops the whole
                                            ' import, after the book has been closed without
                                            ' saving.
                                            Log(2, ex.Message, EventLogEntryType.Error)

                                            If Not xlBook Is Nothing Then

                                                Try

                                                    xlBook.Close(False)

                                                Catch ex2 As Exception

                                                    Log(1, ex2.Message, EventLogEntryType.Error)
                                                Finally

                                                    MRComObject(xlBook)
                                                End Try
                                            End If

                                            strException = ex.Message
                                            Return False

                                        End Try

                                        'CMSへ登録
                                        If recData.AddNew(ado(0)) Then

                                            ' The new t_1010 row records the file as type "xls" in
                                            ' folder intFOL000 even when the source was .xlsx,
                                            ' because the stored bytes come from the .xls file;
                                            ' intRet rises only after AddNew has succeeded.
                                            ado(0).Fields("vchlock").Value = ""
                                            ado(0).Fields("tin000").Value = shtSDE1
                                            intRet += 1
                                            ado(0).Fields("int000").Value = intRet
                                            ado(0).Fields("int001").Value = intFOL000
                                            ado(0).Fields("sin000").Value = CType(0, Short)
                                            ado(0).Fields("vch000").Value = "xls"
                                            ado(0).Fields("sin001").Value = CType(-2, Short)
                                            ado(0).Fields("int010").Value = 0
                                            ado(0).Fields("sin010").Value = CType(0, Short)
                                            ado(0).Fields("vch010").Value = strFilePath
                                            ado(0).Fields("vch011").Value = "ユーザーファイル"
                                            ado(0).Fields("vch012").Value = ""
                                            ado(0).Fields("tex010").Value = ""
                                            ado(0).Fields("tex011").Value = ""
                                            ' Only the date is stored, since Today carries no time
                                            ' part.
                                            ado(0).Fields("dat010").Value = CType(Today, Date)

                                            ' Each row is written as soon as it is filled, with no
                                            ' surrounding transaction; if the write fails, the
                                            ' pending edit is cancelled and the import stops.
                                            If recData.Update(ado(0)) Then

                                            Else

                                                Log(3, recData.Exception, EventLogEntryType.Warning)
                                                strException = recData.Exception
                                                recData.CancelUpdate(ado(0))

                                                Return False
                                            End If
                                        Else

                                            Log(4, recData.Exception, EventLogEntryType.Warning)
                                            strException = recData.Exception

                                            Return False
                                        End If

                                        ' The file contents go to t_1011 under the same tin000 and
                                        ' int000 as the metadata row just written.
                                        strSQL = SQL_SELECT_FROM("t_1011") & " WHERE tin000 = " & shtSDE1 & " AND int000 = " & intRet

                                        If recData.Open(My.Settings.ADODB_ConnectionClass, ado(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                            Try

                                                ' When a t_1011 row with this key already exists,
                                                ' its content is overwritten instead of a second row
                                                ' being added.
                                                If Not ado(1).BOF And Not ado(1).EOF Then

                                                    ado(1).Fields("sin010").Value = CType(0, Short)

                                                    ' The temp file is read whole as binary through an
                                                    ' ADODB.Stream and its bytes are stored in ima010.
                                                    Dim objStream As New ADODB.Stream

                                                    objStream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                                    objStream.Open()
                                                    objStream.LoadFromFile(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFileName)
                                                    ado(1).Fields("ima010").Value = CType(objStream.Read(), Object)
                                                    objStream.Close()
                                                    objStream = Nothing

                                                    If recData.Update(ado(1)) Then


                                                    Else

                                                        Log(5, recData.Exception, EventLogEntryType.Warning)
                                                        strException = recData.Exception
                                                        recData.CancelUpdate(ado(1))

                                                        Return False
                                                    End If

                                                Else

                                                    ' Same content setup as the update branch, plus the
                                                    ' key fields that a new row needs.
                                                    If recData.AddNew(ado(1)) Then

                                                        ado(1).Fields("tin000").Value = shtSDE1
                                                        ado(1).Fields("int000").Value = intRet
                                                        ado(1).Fields("sin010").Value = CType(0, Short)

                                                        Dim objStream As New ADODB.Stream

                                                        objStream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                                        objStream.Open()
                                                        objStream.LoadFromFile(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFileName)
                                                        ado(1).Fields("ima010").Value = CType(objStream.Read(), Object)
                                                        objStream.Close()
                                                        objStream = Nothing

                                                        If recData.Update(ado(1)) Then


                                                        Else

                                                            Log(6, recData.Exception, EventLogEntryType.Warning)
                                                            strException = recData.Exception
                                                            recData.CancelUpdate(ado(1))

                                                            Return False
                                                        End If
                                                    Else

                                                        Log(7, recData.Exception, EventLogEntryType.Warning)
                                                        strException = recData.Exception

                                                        Return False

                                                    End If
                                                End If

                                            Catch ex As Exception

                                                Log(8, ex.Message, EventLogEntryType.Error)
                                                strException = ex.Message
                                                Return False
                                            Finally

                                                ' ado(1) is closed after every file, on success and
                                                ' on failure alike, and reopened for the next one.
                                                recData.Close(ado(1))
                                            End Try
                                        Else

                                            Log(9, recData.Exception, EventLogEntryType.Warning)
                                            strException = recData.Exception

                                            Return False

                                        End If
                                End Select
                            Next
                        Catch ex As Exception

                            ' Errors not handled closer in, such as a failed file copy, end up
                            ' here, and ado(0) is still closed by the Finally.
                            Log(10, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False

                        Finally

                            recData.Close(ado(0))
                        End Try
                    Else

                        Log(11, recData.Exception, EventLogEntryType.Warning)
                        strException = recData.Exception

                        Return False
                    End If
                Catch ex As Exception

                    Log(12, ex.Message, EventLogEntryType.Error)
                    strException = ex.Message
                    Return False

                Finally

                    ' Workbooks is closed and released before the application quits, so no book is
                    ' still held when Excel is told to quit.
                    If Not xlBooks Is Nothing Then

                        Try

                            xlBooks.Close()

                        Catch ex As Exception

                            Log(13, ex.Message, EventLogEntryType.Error)

                        Finally

                            MRComObject(xlBooks)
                        End Try
                    End If

                    If Not xlApp Is Nothing Then

                        Try

                            xlApp.Quit()

                        Catch ex As Exception

                            Log(14, ex.Message, EventLogEntryType.Error)

                        Finally

                            MRComObject(xlApp)
                        End Try
                    End If

                    'プログレスバー
                    PBar(4, 0, "")
                    ' These calls run after Excel has been shut down, whatever the outcome.
                    PBar(1, 0, "")
                End Try
            Catch ex As Exception

                Log(15, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False

            Finally

                ' A failed unlock is logged and put in strException, but it does not change the
                ' return value already chosen above.
                If Not con.UnLock(My.Settings.ADODB_ConnectionClass, "t_1000", shtSDE1) Then
                    Log(16, con.Exception, EventLogEntryType.Warning)
                    strException = con.Exception
                End If
            End Try
        Else

            ' When con.Lock returns False, no Excel instance is started and nothing is written;
            ' the message reports that the mode is being edited on another machine.
            Log(17, con.Exception, EventLogEntryType.Warning)
            strException = con.Exception & "他の機械で編集中です。"
            Return False
        End If

        ' This is also reached when the lock could not be released. In that case
        ' strException holds the reason.
        Return True
    End Function
End Module
