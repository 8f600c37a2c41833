Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports ADODB
Imports G_DB = g2.GlobB

Partial Module E000B
#Region "E000Ins　新規仮登録処理"
    ''' <summary>
    ''' Adds each picked file as a provisional form record for the current tool, user and selected
    ''' tab. Returns False with a message in strException at the first failure. Rows written for
    ''' earlier files are not removed.
    ''' </summary>
    Public Function E000Ins(ByVal frm As E000F,
                            ByRef FilePath() As String,
                            ByRef strException As String) As Boolean

        ' The command object serves only the two DELETE statements in the block for tool 1 further
        ' down. Each statement is set as plain text and run with Execute on the same connection
        ' setting that the recordsets use.
        Dim cmd As New ADODB_Processing.Command

        ' E000Group fills blnCmn, strCode and intCount_Group before anything else runs. strCode
        ' goes unchanged into vch012 of every t_0010 row this call adds. intCount_Group is the
        ' starting point of the sin020 counter. blnCmn is not read again in this function.
        Dim blnCmn As Boolean = True
        Dim strCode As String = ""

        Dim intCount_Group As Short = 0

        ' The tool and user are read from the form once, at entry. Every key written in this call,
        ' in t_0010, t_0011, t_0012 and t_0013, is built from these two locals rather than from
        ' frm.
        Dim intTool As Short = frm.intTool
        Dim lngUID As Integer = frm.lngUID
        ' Index of the selected tab. It is used both for the sin002 lookups and to pick the page
        ' in TabControl1.
        Dim shtTAB As Short = frm.VSIT(0).SelectedIndex

        ' f is the single recordset helper for the whole call, and the four slots of adoRs are
        ' reused. adoRs(0) stays open on t_0010 for the whole loop. adoRs(1) serves in turn the
        ' duplicate-name check, the t_0012 table and the t_0011 binary row. adoRs(2) serves the
        ' suffix lookups and t_0013, and adoRs(3) serves the s_0001 lookups. Each slot is reused
        ' only after the Finally of its previous use has closed it.
        Dim f As New ADODB_Processing.Recordset
        Dim adoRs(3) As Recordset

        'ファイル書き込み用
        Dim fi As System.IO.FileInfo

        Dim strSQL As String

        ' Both COM references start as Nothing, so the Finally can tell what was actually created.
        ' If CreateObject throws, objExcel stays Nothing and neither Close nor Quit is attempted.
        Dim objExcel As Object = Nothing
        Dim objBooks As Object = Nothing

        ' Group information is read before Excel starts and before the progress bar appears, so a
        ' failure here has nothing to clean up.
        If E000Group(frm, blnCmn, strCode, intCount_Group) Then
        Else
            ' The message is fixed text. No detail from E000Group is copied into strException
            ' here.
            strException = "グループ情報を読み込みできません。"
            Return False
        End If

        'プログレスバー起動
        PBar(-1, 2, "ファイル 追加中")
        ' The bar is shown with -1 and its caption, and the call with 4 is made once here, before
        ' the first file. The loop itself makes no PBar calls.
        PBar(4, 0, "")

        ' Any exception that no inner block catches ends up in the outer Catch, where it is logged
        ' as code 31 and returns False. One example is CreateObject failing because Excel is not
        ' registered on the machine.
        Try
            ' Excel is started once for the whole batch, even when no spreadsheet is picked. The
            ' Finally block always quits and releases it.
            objExcel = CreateObject("Excel.Application")
            ' The Workbooks collection is kept in its own variable so that the Finally can close
            ' and release it apart from the application object. Each workbook opened from it is
            ' released inside the loop, one per spreadsheet.
            objBooks = objExcel.Workbooks
            Dim objBook As Object = Nothing
            ' intWS is set when a spreadsheet's book is opened. It is read later in the same pass,
            ' by the check-item block for that file.
            Dim intWS As Short
            ' lngMID starts at the id E000MID returns and rises by one for each record added. With
            ' three files and a start of 100, the records get 101, 102 and 103, and lngMID ends at
            ' 103.
            Dim lngMID As Integer

            'ここで処理開始
            If E000MID(frm, lngMID) Then
                ' All database calls in the loop go through this one helper. After a failed Open,
                ' AddNew or Update, its Exception text is what gets logged and copied into
                ' strException.
                With f
                    strSQL = SQL_SELECT_FROM("t_0010")
                    ' The full t_0010 table is opened once as the insert target and kept open for
                    ' every file. The Finally below closes it whatever the outcome.
                    If .Open(My.Settings.ADODB_ConnectionClass, adoRs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                        Try 'ADO Started

                            ' An empty FilePath array adds nothing, and the function still returns
                            ' True after starting and quitting Excel.
                            For i As Integer = 0 To FilePath.Length - 1
                                ' FileInfo is used only for Name and Extension. The bytes are read
                                ' later, from the temp copy for spreadsheets and straight from
                                ' FilePath(i) for every other type.
                                fi = New System.IO.FileInfo(FilePath(i))

                                ' The extension is lower-cased before matching, so ".XLS" and
                                ' ".Xlsx" also take the spreadsheet branch. Every other extension,
                                ' including none at all, goes to Case Else.
                                Select Case fi.Extension.ToLower()
                                    Case ".xls", ".xlsx"
                                        ' Excel below version 12 cannot open .xlsx, so such a file
                                        ' stops the whole call with a message naming it. Files
                                        ' added before it in the same call keep their rows.
                                        If Excel_Version >= 12 Then
                                        Else
                                            If fi.Extension.ToLower() = ".xlsx" Then
                                                ' fi.Name still includes the extension, so the
                                                ' message names the file as the user picked it, for
                                                ' example "plan.xlsx".
                                                strException = fi.Name & "　は種類が違います。"
                                                Return False
                                            End If
                                        End If

                                        ' File name without its extension, used as the record
                                        ' name. For example, "report.xlsx" gives "report".
                                        Dim strFN As String = fi.Name.Substring(0, fi.Name.Length - fi.Extension.Length)
                                        ' Temp name made from the file's position in the list, so
                                        ' every file in one call gets its own copy. Copy
                                        ' overwrites leftovers from earlier runs, and Excel only
                                        ' ever changes this copy, never the picked file.
                                        frm.strFile = "temp" & i & fi.Extension
                                        ' GetTempPath ends with a separator, so the manufacturer
                                        ' folder follows it directly. File.Copy does not create
                                        ' folders. If the manufacturer or product folder under the
                                        ' temp path is missing, Copy throws, and the Catch at the
                                        ' end of the loop logs code 29 and returns False.
                                        IO.File.Copy(FilePath(i), _
                                                 IO.Path.GetTempPath & _
                                                 GlobB.Manufacturer & _
                                                 "\" & My.Application.Info.ProductName & _
                                                    "\" & frm.strFile, True)

                                        ' Errors while opening, adjusting or saving the book end
                                        ' up in this block's Catch. It logs code 4 and returns
                                        ' False with Excel's own message in strException. A
                                        ' failure while closing the book does not reach it,
                                        ' because that step has its own Try.
                                        Try 'Excel起動
                                            'ファイルを開く
                                            objBook = objBooks.Open(IO.Path.GetTempPath & _
                                                                    GlobB.Manufacturer & _
                                                                    "\" & My.Application.Info.ProductName & _
                                                                       "\" & frm.strFile)

                                            ' Alerts are switched off before any save, so that
                                            ' SaveAs over an existing temp file and the
                                            ' format-change warning do not stop on a dialog no one
                                            ' can answer.
                                            objBook.Application.DisplayAlerts = False

                                            If Not objBook Is Nothing Then
                                                ' Zero-based index of the last sheet, kept for the
                                                ' check-item rows further down. For example, a book
                                                ' with 3 sheets gives 2, and that block then loops
                                                ' over sheets 0 to 2.
                                                intWS = objBook.WorkSheets.Count - 1
                                                ' Sheets are walked from the last to the first, so
                                                ' the first sheet ends up selected and active when
                                                ' the book is saved. Each sheet is made visible
                                                ' before it is selected, because Excel cannot select
                                                ' a hidden sheet. Selecting with True makes that
                                                ' sheet active, so the gridline and heading settings
                                                ' on Windows(1) reach every sheet in turn.
                                                For intCount As Integer = objBook.WorkSheets.Count - 1 To 0 Step -1
                                                    ' Visibility is saved with the book, so the copy
                                                    ' stored in the database shows every sheet,
                                                    ' including any that were hidden in the picked file.
                                                    ' Sheets is one-based while the counter is
                                                    ' zero-based, so a book with 3 sheets is visited as
                                                    ' Sheets(3), Sheets(2) and Sheets(1).
                                                    objBook.Sheets(intCount + 1).Visible = True
                                                    objBook.Sheets(intCount + 1).Select(True)
                                                    objBook.Windows(1).DisplayGridlines = False
                                                    objBook.Windows(1).DisplayHeadings = False
                                                Next

                                                ' On versions below 12, an .xlsx has already been
                                                ' stopped above. Only .xls books reach the Else
                                                ' branch there, and each one is saved in place.
                                                If Excel_Version >= 12 Then
                                                    'SaveAsする…
                                                    If fi.Extension.ToLower() = ".xlsx" Then
                                                        ' frm.strFile now names the converted copy, so the
                                                        ' binary loaded into t_0011 further down is the .xls
                                                        ' output rather than the .xlsx copy. This rename
                                                        ' must happen before SaveAs, and before the stream
                                                        ' reads frm.strFile.
                                                        frm.strFile = "temp" & i & ".xls"
                                                        ' Format 56 saves as an Excel 97-2003 workbook,
                                                        ' which matches the new .xls name and the "xls"
                                                        ' written to vch000.
                                                        objBook.SaveAs(IO.Path.GetTempPath & _
                                                                       GlobB.Manufacturer & _
                                                                       "\" & My.Application.Info.ProductName & _
                                                                           "\" & frm.strFile, 56)
                                                    Else
                                                        ' An .xls is saved over its own temp copy under the
                                                        ' same name, so frm.strFile still names the right
                                                        ' file when the stream reads it for t_0011.
                                                        objBook.Save()
                                                    End If
                                                Else
                                                    objBook.Save()
                                                End If
                                            End If

                                            ' The book was already saved above, so it is closed
                                            ' without saving again. It must be released even when
                                            ' Close fails, or the Excel process can stay alive.
                                            If Not objBook Is Nothing Then
                                                Try '保存・開放 
                                                    'Save/閉じる
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    ' Every Log call in this function has its own code,
                                                    ' 3 to 43 with none repeated, so a logged number
                                                    ' points to one place. A failed Close is only
                                                    ' logged. The file still goes on to the duplicate
                                                    ' check and the database rows.
                                                    Log(3, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    'オブジェクトを開放（必須）
                                                    ModuB.MRComObject(objBook)
                                                End Try
                                            End If

                                        Catch ex As Exception
                                            Log(4, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            Return False
                                        End Try

                                        ' A name only counts as a duplicate within the same tool
                                        ' key, user and selected tab. Single quotes are doubled
                                        ' for the SQL literal, so A'B is compared as 'A''B'.
                                        Dim strQuery As String = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & intTool + 10 & _
                                                " AND int000 = " & lngUID & _
                                                " AND sin002 = " & shtTAB & _
                                                 " AND vch010 = '" & strFN.Replace("'", "''") & "'"

                                        ' Only whether a row exists matters here, so a
                                        ' forward-only, read-only cursor is enough. BOF and EOF
                                        ' both False means at least one record for this tool, user
                                        ' and tab already has the plain name.
                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strQuery, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                            Try
                                                If Not adoRs(1).BOF And Not adoRs(1).EOF Then
                                                    ' Numbering starts at 1 and the suffix is added with
                                                    ' no separator. For example, if "Plan" and "Plan1"
                                                    ' already exist, the record is stored as "Plan2".
                                                    Dim j As Integer = 1     '若い番号から順にアップ！
                                                    ' The loop ends only when a free name sets j to -1,
                                                    ' or when a lookup or read fails and the function
                                                    ' returns.
                                                    While j > 0
                                                        ' Because + binds tighter than &, intTool + 10 is
                                                        ' summed before it is joined into the text. For
                                                        ' intTool 1 the query reads tin000 = 11. Quotes in
                                                        ' the base name are doubled before j is appended, so
                                                        ' for the name O'Hara and j 2 the literal is
                                                        ' 'O''Hara2'.
                                                        strQuery = "SELECT vch010 FROM t_0010 WHERE tin000 = " & intTool + 10 & _
                                                            " AND int000 = " & lngUID & _
                                                             " AND sin002 = " & shtTAB & _
                                                            " AND vch010 = '" & strFN.Replace("'", "''") & j & "'"
                                                        ' adoRs(2) is opened and closed once per candidate
                                                        ' number. For example, if "Plan" and "Plan1" to
                                                        ' "Plan4" exist, five lookups run, for j = 1 to 5,
                                                        ' and the record becomes "Plan5".
                                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(2), strQuery, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                If Not adoRs(2).BOF And Not adoRs(2).EOF Then
                                                                    j += 1
                                                                Else
                                                                    'ファイル名(通し番号)を変更した[フォーム]を追加
                                                                    strFN &= j
                                                                    j = -1      '仮登録ループから抜ける
                                                                End If
                                                            Catch ex As Exception
                                                                Log(5, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                .Close(adoRs(2))
                                                            End Try
                                                        Else
                                                            Log(6, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            Return False
                                                        End If
                                                    End While

                                                    ' j is -1 only after a free suffixed name has been
                                                    ' found and appended to strFN.
                                                    If j = -1 Then
                                                        '仮登録処理
                                                        If .AddNew(adoRs(0)) Then   'AddNew
                                                            ' The key is intTool + 10, the same sum E000GetKey
                                                            ' forms when its slot argument is 10. For intTool 5,
                                                            ' every row this call writes gets tin000 15.
                                                            adoRs(0).Fields("tin000").Value = intTool + 10
                                                            adoRs(0).Fields("int000").Value = lngUID
                                                            ' Every new t_0010 row takes the next id after the
                                                            ' one E000MID returned. The t_0011, t_0012 and
                                                            ' t_0013 rows for this file then reuse that same
                                                            ' lngMID.
                                                            lngMID = lngMID + 1
                                                            adoRs(0).Fields("int001").Value = lngMID
                                                            adoRs(0).Fields("sin000").Value = 0
                                                            ' "xls" is stored for both .xls and .xlsx, because a
                                                            ' newer book has already been converted to .xls by
                                                            ' this point.
                                                            adoRs(0).Fields("vch000").Value = "xls"
                                                            ' Spreadsheet records get -2 in sin001, while files
                                                            ' handled under Case Else get -100, so the two
                                                            ' branches leave different values in this column.
                                                            adoRs(0).Fields("sin001").Value = -2
                                                            ' The stored value is the tab page's Tag.
                                                            adoRs(0).Fields("sin002").Value = frm.TabControl1.TabPages(shtTAB).Tag
                                                            ' sin003 False and sin004 True are written the same
                                                            ' way in all four places where this function builds
                                                            ' a t_0010 row.
                                                            adoRs(0).Fields("sin003").Value = False
                                                            adoRs(0).Fields("sin004").Value = True

                                                            ' Values of intDisp other than 0 and 1 leave sin010
                                                            ' unset on the new row.
                                                            Select Case frm.intDisp
                                                                Case 0
                                                                    adoRs(0).Fields("sin010").Value = False
                                                                Case 1
                                                                    adoRs(0).Fields("sin010").Value = 2
                                                            End Select

                                                            '行No。変更の場合は、右にLNOを連記しておくのに使用,
                                                            Dim shtLNO As Short = 0
                                                            ' strText starts as the caption of the selected tab
                                                            ' and is cut down step by step. The caption on the
                                                            ' form is left as it is.
                                                            Dim strText As String = frm.TabControl1.TabPages(shtTAB).Text
                                                            ' The tab caption is searched for a line number
                                                            ' written as "(変更<n>)". The three characters of
                                                            ' "(変更" are skipped. For example, "図面(変更12)" yields
                                                            ' "12", and shtLNO becomes 12. Text that is not
                                                            ' numeric leaves 0.
                                                            If strText.IndexOf("(変更") > -1 Then
                                                                strText = strText.Substring(strText.IndexOf("(変更") + 3)
                                                                If strText.IndexOf(")") > -1 Then
                                                                    ' If no closing parenthesis follows "(変更", the text
                                                                    ' is not cut again, the numeric test is skipped, and
                                                                    ' shtLNO stays 0.
                                                                    strText = strText.Substring(0, strText.IndexOf(")"))
                                                                    If IsNumeric(strText) Then
                                                                        ' A numeric text too large for a Short throws when
                                                                        ' it is stored in shtLNO. The Catch below turns that
                                                                        ' into a False return.
                                                                        shtLNO = CType(strText, Integer)
                                                                    End If
                                                                End If
                                                            End If
                                                            adoRs(0).Fields("sin011").Value = shtLNO

                                                            ' tin010 and int010 to int012 start at 0 on a
                                                            ' provisional row. The check-item block later fills
                                                            ' the same column names on t_0012 from an s_0001 row
                                                            ' instead.
                                                            adoRs(0).Fields("tin010").Value = 0
                                                            adoRs(0).Fields("int010").Value = 0
                                                            adoRs(0).Fields("int011").Value = 0
                                                            adoRs(0).Fields("int012").Value = 0

                                                            ' vch010 gets the final name, with any numeric
                                                            ' suffix found above. Both duplicate queries search
                                                            ' this column, so a later file in the same call with
                                                            ' the same name and tab finds this row once it is
                                                            ' updated.
                                                            adoRs(0).Fields("vch010").Value = strFN
                                                            adoRs(0).Fields("vch011").Value = "ユーザーファイル"
                                                            ' strCode is the value from E000Group, so every
                                                            ' record added in one call carries the same code in
                                                            ' vch012.
                                                            adoRs(0).Fields("vch012").Value = strCode
                                                            adoRs(0).Fields("tex010").Value = ""
                                                            adoRs(0).Fields("tex011").Value = ""
                                                            ' Only the date is stored, taken from the local
                                                            ' clock. dat020 stays null on a new provisional row.
                                                            adoRs(0).Fields("dat010").Value = Today
                                                            adoRs(0).Fields("dat020").Value = System.DBNull.Value

                                                            ' The group counter continues from the value
                                                            ' E000Group returned, so with a start of 4 the files
                                                            ' added get 5, 6 and so on.
                                                            intCount_Group += 1
                                                            adoRs(0).Fields("sin020").Value = intCount_Group
                                                            adoRs(0).Fields("sin021").Value = 1
                                                            adoRs(0).Fields("sin022").Value = 0

                                                            adoRs(0).Fields("vch021").Value = " - "
                                                            ' Update writes this row at once. If a later step
                                                            ' for the same file fails, such as the t_0011 row,
                                                            ' it does not undo this row.
                                                            If .Update(adoRs(0)) Then 'Update
                                                                '正常終了
                                                            Else
                                                                Log(7, .Exception, EventLogEntryType.Warning)
                                                                strException = .Exception
                                                                ' CancelUpdate drops the pending new row, so
                                                                ' adoRs(0) is no longer in add mode when the Finally
                                                                ' at the end of the loop closes it.
                                                                .CancelUpdate(adoRs(0))
                                                                Return False
                                                            End If
                                                        Else
                                                            Log(8, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            Return False
                                                        End If
                                                    End If
                                                Else
                                                    ' No record with the plain name exists yet, so the
                                                    ' file name is kept unchanged. Apart from the name,
                                                    ' the fields set below match the suffixed branch
                                                    ' above one for one.
                                                    If .AddNew(adoRs(0)) Then   'AddNew
                                                        adoRs(0).Fields("tin000").Value = intTool + 10
                                                        adoRs(0).Fields("int000").Value = lngUID
                                                        lngMID = lngMID + 1
                                                        adoRs(0).Fields("int001").Value = lngMID
                                                        adoRs(0).Fields("sin000").Value = 0
                                                        adoRs(0).Fields("vch000").Value = "xls"
                                                        adoRs(0).Fields("sin001").Value = -2
                                                        adoRs(0).Fields("sin002").Value = frm.TabControl1.TabPages(shtTAB).Tag
                                                        adoRs(0).Fields("sin003").Value = False
                                                        adoRs(0).Fields("sin004").Value = True

                                                        Select Case frm.intDisp
                                                            Case 0
                                                                adoRs(0).Fields("sin010").Value = False
                                                            Case 1
                                                                adoRs(0).Fields("sin010").Value = 2
                                                        End Select

                                                        '行No。変更の場合は、右にLNOを連記しておくのに使用,
                                                        Dim shtLNO As Short = 0
                                                        Dim strText As String = frm.TabControl1.TabPages(shtTAB).Text
                                                        If strText.IndexOf("(変更") > -1 Then
                                                            strText = strText.Substring(strText.IndexOf("(変更") + 3)
                                                            If strText.IndexOf(")") > -1 Then
                                                                strText = strText.Substring(0, strText.IndexOf(")"))
                                                                If IsNumeric(strText) Then
                                                                    shtLNO = CType(strText, Integer)
                                                                End If
                                                            End If
                                                        End If
                                                        adoRs(0).Fields("sin011").Value = shtLNO

                                                        adoRs(0).Fields("tin010").Value = 0
                                                        adoRs(0).Fields("int010").Value = 0
                                                        adoRs(0).Fields("int011").Value = 0
                                                        adoRs(0).Fields("int012").Value = 0

                                                        adoRs(0).Fields("vch010").Value = strFN
                                                        adoRs(0).Fields("vch011").Value = "ユーザーファイル"
                                                        adoRs(0).Fields("vch012").Value = strCode
                                                        adoRs(0).Fields("tex010").Value = ""
                                                        adoRs(0).Fields("tex011").Value = ""
                                                        adoRs(0).Fields("dat010").Value = Today
                                                        adoRs(0).Fields("dat020").Value = System.DBNull.Value

                                                        intCount_Group += 1
                                                        adoRs(0).Fields("sin020").Value = intCount_Group
                                                        adoRs(0).Fields("sin021").Value = 1
                                                        adoRs(0).Fields("sin022").Value = 0

                                                        adoRs(0).Fields("vch021").Value = " - "
                                                        If .Update(adoRs(0)) Then 'Update
                                                            '正常終了
                                                        Else
                                                            Log(9, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            .CancelUpdate(adoRs(0))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(10, .Exception, EventLogEntryType.Warning)
                                                        strException = .Exception
                                                        Return False
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                ' Exceptions from both the suffixed and the plain
                                                ' branch come here and are logged as code 11 before
                                                ' returning False. Examples are a selected tab index
                                                ' that TabPages does not have, or a line number too
                                                ' large for a Short.
                                                Log(11, ex.Message, EventLogEntryType.Error)
                                                strException = ex.Message
                                                Return False
                                            Finally
                                                .Close(adoRs(1))
                                            End Try
                                        Else
                                            Log(12, .Exception, EventLogEntryType.Warning)
                                            strException = .Exception
                                            Return False
                                        End If
                                        '【17166】
                                        If intTool = 1 And frm.TabControl1.TabPages(shtTAB).Text.IndexOf("施工計画") > -1 Then
                                            ' The old t_0012 and t_0013 rows for this record are
                                            ' removed first, so rows for the same key are not
                                            ' added twice. Format pads the number, so the tables
                                            ' are t_0012 and t_0013.
                                            For lngj As Integer = 12 To 13
                                                ' This block runs only for tool 1 when the selected
                                                ' tab's caption contains 施工計画. Because it sits in
                                                ' the spreadsheet case, it runs only for
                                                ' spreadsheets. It is the only place where this
                                                ' function writes t_0012 and t_0013 rows and calls
                                                ' T100B.
                                                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                cmd.CommandText = "DELETE FROM t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(lngj, "0000") & " WHERE tin000 = " & intTool + 10 & _
                                                    " AND int000 = " & lngUID & _
                                                    " AND int001 = " & lngMID
                                                ' Both deletes finish before t_0012 is opened. If
                                                ' either fails, the call ends with code 13 before
                                                ' any check-item row is written.
                                                If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                Else
                                                    Log(13, cmd.Exception, EventLogEntryType.Warning)
                                                    strException = cmd.Exception
                                                    Return False
                                                End If
                                            Next
                                            ' The nested With names the same helper f, so the
                                            ' calls inside behave exactly like those around it.
                                            With f
                                                ' The new record id is stored on the form before
                                                ' T100B.T100Upd is called with frm.
                                                frm.lngMID = lngMID
                                                strSQL = SQL_SELECT_FROM("t_0012")
                                                ' t_0012 and t_0013 are opened as whole tables with
                                                ' updatable cursors, only to append rows. None of
                                                ' their existing rows are read.
                                                If .Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                    Try 'TIFDATA,検査ツール追加
                                                        strSQL = SQL_SELECT_FROM("t_0013")
                                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                            Try
                                                                Dim intC As Integer
                                                                Dim st As Integer
                                                                ' Each sheet gets three slots, one for each s_0001
                                                                ' key chosen by intNO. A book with 3 sheets (intWS =
                                                                ' 2) therefore writes up to 9 t_0012 rows.
                                                                For intC = 0 To intWS
                                                                    For intNO As Integer = 1 To 3
                                                                        ' intNO 1, 2 and 3 select the first, second and
                                                                        ' third value as the s_0001 int002 key.
                                                                        st = Choose(intNO, 3020, 6021, 3021)
                                                                        ' The lookup always uses tin000 0, int000 10 and
                                                                        ' int001 1 in s_0001, so only int002 changes from
                                                                        ' slot to slot. The same three lookups run again for
                                                                        ' every sheet.
                                                                        strQuery = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = 0 AND int000 = 10 AND int001 = 1 AND int002 = " & st.ToString()
                                                                        '非排他処理,非VIEW
                                                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(3), strQuery, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                            Try
                                                                                ' When s_0001 has no row for a key, that slot is
                                                                                ' skipped, and its number is left unused in int002.
                                                                                If Not adoRs(3).BOF And Not adoRs(3).EOF Then
                                                                                    ' The s_0001 values are copied into locals because
                                                                                    ' they are used twice: as columns of the new t_0012
                                                                                    ' row and as the arguments of T100New. Storing them
                                                                                    ' in Byte and Short locals narrows them. A value
                                                                                    ' outside those ranges throws into the Catch with
                                                                                    ' code 18.
                                                                                    Dim db_sin000 As Short = adoRs(3).Fields("sin000").Value
                                                                                    Dim db_tin000 As Byte = adoRs(3).Fields("tin000").Value
                                                                                    Dim db_int000 As Integer = adoRs(3).Fields("int000").Value
                                                                                    Dim db_int001 As Integer = adoRs(3).Fields("int001").Value
                                                                                    Dim db_int002 As Integer = adoRs(3).Fields("int002").Value
                                                                                    Dim db_vch010 As String = adoRs(3).Fields("vch010").Value

                                                                                    '[TIFデータ]追加
                                                                                    If .AddNew(adoRs(1)) Then
                                                                                        adoRs(1).Fields("tin000").Value = intTool + 10
                                                                                        adoRs(1).Fields("int000").Value = lngUID
                                                                                        adoRs(1).Fields("int001").Value = lngMID
                                                                                        ' Slot number, counted from 1 across all sheets.
                                                                                        ' Sheet 0 uses 1 to 3 and sheet 1 uses 4 to 6. For
                                                                                        ' example, sheet 2 with intNO 3 gives 3 + 2 × 3 = 9.
                                                                                        adoRs(1).Fields("int002").Value = intNO + intC * 3
                                                                                        adoRs(1).Fields("sin000").Value = db_sin000
                                                                                        adoRs(1).Fields("int005").Value = True
                                                                                        ' tin010 and int010 to int012 receive the s_0001
                                                                                        ' row's tin000, int000, int001 and int002, so the
                                                                                        ' new t_0012 row keeps the four key values of the
                                                                                        ' looked-up row.
                                                                                        adoRs(1).Fields("tin010").Value = db_tin000
                                                                                        adoRs(1).Fields("int010").Value = db_int000
                                                                                        adoRs(1).Fields("int011").Value = db_int001
                                                                                        adoRs(1).Fields("int012").Value = db_int002
                                                                                        ' int013 holds intNO, the position from 1 to 3
                                                                                        ' within the sheet. int002 holds the slot number
                                                                                        ' across all sheets, and sin010 holds the zero-based
                                                                                        ' sheet index intC. For example, the third slot of
                                                                                        ' the second sheet has int013 3, int002 6 and sin010
                                                                                        ' 1.
                                                                                        adoRs(1).Fields("int013").Value = intNO
                                                                                        adoRs(1).Fields("vch010").Value = db_vch010
                                                                                        adoRs(1).Fields("sin010").Value = intC
                                                                                        adoRs(1).Fields("sin011").Value = 0
                                                                                        adoRs(1).Fields("tin020").Value = 0

                                                                                        ' The check-item rows take the font style, name and
                                                                                        ' size from the user's S100F_Font_Control setting.
                                                                                        adoRs(1).Fields("sin020").Value = My.Settings.S100F_Font_Control.Bold
                                                                                        adoRs(1).Fields("sin021").Value = My.Settings.S100F_Font_Control.Italic
                                                                                        adoRs(1).Fields("vch022").Value = My.Settings.S100F_Font_Control.Name
                                                                                        adoRs(1).Fields("sin023").Value = My.Settings.S100F_Font_Control.Size

                                                                                        adoRs(1).Fields("int020").Value = 0
                                                                                        adoRs(1).Fields("int021").Value = 0
                                                                                        adoRs(1).Fields("int022").Value = 16
                                                                                        adoRs(1).Fields("int023").Value = 16

                                                                                        If .Update(adoRs(1)) Then
                                                                                            ' la, sta and stm are created fresh for each slot,
                                                                                            ' so nothing from one slot's T100New call carries
                                                                                            ' over to the next. sta and stm are not read after
                                                                                            ' the call.
                                                                                            Dim la(0) As Integer
                                                                                            Dim sta As String = ""
                                                                                            Dim stm As String = ""
                                                                                            If T100B.T100New(db_tin000, db_int000, db_int001, db_int002, la, db_sin000, sta, stm) Then
                                                                                            End If
                                                                                            ' The loop starts at index 1, so la(0) is never
                                                                                            ' written out. If T100New leaves la at its single
                                                                                            ' starting element, the loop runs zero times and no
                                                                                            ' t_0013 rows are added. The Boolean result of
                                                                                            ' T100New is not checked.
                                                                                            For k As Integer = 1 To la.Count - 1
                                                                                                If Not IsDBNull(la(k)) And Len(la(k)) > 0 Then
                                                                                                    '[検査ツール]
                                                                                                    If .AddNew(adoRs(2)) Then
                                                                                                        adoRs(2).Fields("tin000").Value = intTool + 10
                                                                                                        adoRs(2).Fields("int000").Value = lngUID
                                                                                                        adoRs(2).Fields("int001").Value = lngMID
                                                                                                        adoRs(2).Fields("int002").Value = intNO + intC * 3
                                                                                                        adoRs(2).Fields("int003").Value = k
                                                                                                        ' Each remaining la entry becomes one t_0013 row.
                                                                                                        ' int003 holds its index k, and int010 holds its
                                                                                                        ' value.
                                                                                                        Dim intCNo As Integer = la(k)
                                                                                                        adoRs(2).Fields("int010").Value = intCNo
                                                                                                        If .Update(adoRs(2)) Then '更新！
                                                                                                        Else
                                                                                                            Log(14, .Exception, EventLogEntryType.Warning)
                                                                                                            strException = .Exception
                                                                                                            .CancelUpdate(adoRs(2))
                                                                                                            Return False
                                                                                                        End If
                                                                                                    Else
                                                                                                        Log(15, .Exception, EventLogEntryType.Warning)
                                                                                                        strException = .Exception
                                                                                                        Return False
                                                                                                    End If
                                                                                                End If
                                                                                            Next
                                                                                        Else
                                                                                            ' A failed t_0012 Update cancels the pending row and
                                                                                            ' ends the call. Rows in t_0012 and t_0013 already
                                                                                            ' written for earlier slots of this file stay in
                                                                                            ' place.
                                                                                            Log(16, .Exception, EventLogEntryType.Warning)
                                                                                            strException = .Exception
                                                                                            .CancelUpdate(adoRs(1))
                                                                                            Return False
                                                                                        End If
                                                                                    Else
                                                                                        Log(17, .Exception, EventLogEntryType.Warning)
                                                                                        strException = .Exception
                                                                                        Return False
                                                                                    End If
                                                                                End If
                                                                            Catch ex As Exception
                                                                                Log(18, ex.Message, EventLogEntryType.Error)
                                                                                strException = ex.Message
                                                                                Return False
                                                                            Finally
                                                                                .Close(adoRs(3))
                                                                            End Try
                                                                        Else
                                                                            Log(19, .Exception, EventLogEntryType.Warning)
                                                                            strException = .Exception
                                                                            Return False
                                                                        End If
                                                                    Next
                                                                Next
                                                            Catch ex As Exception
                                                                Log(20, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                .Close(adoRs(2))
                                                            End Try
                                                        Else
                                                            Log(21, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            Return False
                                                        End If
                                                    Catch ex As Exception
                                                        Log(22, ex.Message, EventLogEntryType.Error)
                                                        strException = ex.Message
                                                        Return False
                                                    Finally
                                                        ' adoRs(1) is closed after adoRs(2), the reverse of
                                                        ' the order in which they were opened.
                                                        .Close(adoRs(1))
                                                    End Try
                                                Else
                                                    Log(23, .Exception, EventLogEntryType.Warning)
                                                    strException = .Exception
                                                    Return False
                                                End If
                                            End With

                                            ' A False result from T100Upd ends the function with
                                            ' whatever strException T100Upd left there.
                                            If T100B.T100Upd(frm, strException) Then
                                            Else
                                                Return False
                                            End If
                                        End If

                                        ' t_0011 holds the file bytes for the record id just
                                        ' assigned. An existing row is overwritten, and otherwise
                                        ' a new one is added.
                                        strQuery = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & intTool + 10 & _
                                                " AND int000 = " & lngUID & _
                                                " AND int001 = " & lngMID
                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strQuery, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                            Try
                                                If Not adoRs(1).BOF And Not adoRs(1).EOF Then
                                                    adoRs(1).Fields("sin010").Value = 0
                                                    Dim stream As New ADODB.Stream
                                                    With stream
                                                        ' The stream type is set to binary before Open, so
                                                        ' LoadFromFile and Read handle raw bytes and no text
                                                        ' conversion takes place.
                                                        .Type = ADODB.StreamTypeEnum.adTypeBinary
                                                        .Open()
                                                        ' This reads the temp copy, which may be the
                                                        ' converted .xls. The workbook was closed above, so
                                                        ' Excel no longer holds the file open.
                                                        .LoadFromFile(IO.Path.GetTempPath & _
                                                                      GlobB.Manufacturer & _
                                                                      "\" & My.Application.Info.ProductName & _
                                                                    "\" & frm.strFile)
                                                        ' Read with no argument returns the whole stream as
                                                        ' a byte array.
                                                        adoRs(1).Fields("ima010").Value = .Read
                                                        .Close()
                                                    End With
                                                    stream = Nothing
                                                    ' This one Update writes sin010 together with the
                                                    ' new contents of ima010.
                                                    If .Update(adoRs(1)) Then
                                                    Else
                                                        Log(24, .Exception, EventLogEntryType.Warning)
                                                        strException = .Exception
                                                        .CancelUpdate(adoRs(1))
                                                        Return False
                                                    End If
                                                Else
                                                    ' With no matching row, a new one is added under the
                                                    ' same three key values the query above used.
                                                    If .AddNew(adoRs(1)) Then   'AddNew
                                                        adoRs(1).Fields("tin000").Value = intTool + 10
                                                        adoRs(1).Fields("int000").Value = lngUID
                                                        adoRs(1).Fields("int001").Value = lngMID
                                                        adoRs(1).Fields("sin010").Value = 0
                                                        Dim stream As New ADODB.Stream
                                                        With stream
                                                            .Type = ADODB.StreamTypeEnum.adTypeBinary
                                                            .Open()
                                                            .LoadFromFile(IO.Path.GetTempPath & _
                                                                                                GlobB.Manufacturer & _
                                                                                                "\" & My.Application.Info.ProductName & _
                                                                                                    "\" & frm.strFile)
                                                            adoRs(1).Fields("ima010").Value = .Read
                                                            .Close()
                                                        End With
                                                        stream = Nothing
                                                        If .Update(adoRs(1)) Then
                                                        Else
                                                            Log(25, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            .CancelUpdate(adoRs(1))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(26, .Exception, EventLogEntryType.Warning)
                                                        strException = .Exception
                                                        Return False
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                Log(27, ex.Message, EventLogEntryType.Error)
                                                strException = ex.Message
                                                Return False
                                            Finally
                                                .Close(adoRs(1))
                                            End Try
                                        Else
                                            Log(28, .Exception, EventLogEntryType.Warning)
                                            strException = .Exception
                                            Return False
                                        End If
                                    ' Every other file type is stored as it is. There is no Excel
                                    ' step and no check-item block, and the bytes come straight
                                    ' from the picked path. Duplicate names are numbered the same
                                    ' way as in the spreadsheet branch.
                                    Case Else

                                        ' Only the last extension is removed, so "a.b.txt" gives
                                        ' the name "a.b" and the type "txt".
                                        Dim strFN As String = fi.Name.Substring(0, fi.Name.Length - fi.Extension.Length)
                                        strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & intTool + 10 & _
                                                " AND int000 = " & lngUID & _
                                                " AND sin002 = " & shtTAB & _
                                                 " AND vch010 = '" & strFN.Replace("'", "''") & "'"

                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                            Try
                                                If Not adoRs(1).BOF And Not adoRs(1).EOF Then
                                                    Dim j As Integer = 1     '若い番号から順にアップ！
                                                    While j > 0
                                                        strSQL = "SELECT vch010 FROM t_0010 WHERE tin000 = " & intTool + 10 & _
                                                            " AND int000 = " & lngUID & _
                                                             " AND sin002 = " & shtTAB & _
                                                            " AND vch010 = '" & strFN.Replace("'", "''") & j & "'"
                                                        ' This suffix loop matches the one in the
                                                        ' spreadsheet branch. It builds its query in strSQL
                                                        ' instead of strQuery and logs codes 34 and 35.
                                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                If Not adoRs(2).BOF And Not adoRs(2).EOF Then
                                                                    j += 1
                                                                Else
                                                                    'ファイル名を変更した[フォーム]を追加
                                                                    strFN &= j
                                                                    j = -1      '仮登録ループから抜ける
                                                                End If
                                                            Catch ex As Exception
                                                                ' A failure here is logged and returns False with
                                                                ' its message in strException.
                                                                Log(34, ex.Message, EventLogEntryType.Error)
                                                                strException = ex.Message
                                                                Return False
                                                            Finally
                                                                .Close(adoRs(2))
                                                            End Try
                                                        Else
                                                            ' If the lookup cannot be opened, the function
                                                            ' returns False with the error in strException.
                                                            Log(35, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            Return False
                                                        End If
                                                    End While

                                                    If j = -1 Then
                                                        '仮登録処理
                                                        If .AddNew(adoRs(0)) Then   'AddNew
                                                            adoRs(0).Fields("tin000").Value = intTool + 10
                                                            adoRs(0).Fields("int000").Value = lngUID
                                                            lngMID = lngMID + 1
                                                            adoRs(0).Fields("int001").Value = lngMID
                                                            adoRs(0).Fields("sin000").Value = 0
                                                            ' The stored type is the extension without its dot.
                                                            ' For example, ".pdf" becomes "pdf".
                                                            adoRs(0).Fields("vch000").Value = fi.Extension.Substring(1)
                                                            adoRs(0).Fields("sin001").Value = -100
                                                            adoRs(0).Fields("sin002").Value = frm.TabControl1.TabPages(shtTAB).Tag
                                                            adoRs(0).Fields("sin003").Value = False
                                                            adoRs(0).Fields("sin004").Value = True

                                                            Select Case frm.intDisp
                                                                Case 0
                                                                    adoRs(0).Fields("sin010").Value = False
                                                                Case 1
                                                                    adoRs(0).Fields("sin010").Value = 2
                                                            End Select

                                                            '行No。変更の場合は、右にLNOを連記しておくのに使用,
                                                            adoRs(0).Fields("sin011").Value = 0
                                                            adoRs(0).Fields("tin010").Value = 0
                                                            adoRs(0).Fields("int010").Value = 0
                                                            adoRs(0).Fields("int011").Value = 0
                                                            adoRs(0).Fields("int012").Value = 0
                                                            adoRs(0).Fields("vch010").Value = strFN
                                                            adoRs(0).Fields("vch011").Value = "ユーザーファイル"
                                                            adoRs(0).Fields("vch012").Value = strCode
                                                            adoRs(0).Fields("tex010").Value = ""
                                                            adoRs(0).Fields("tex011").Value = ""
                                                            adoRs(0).Fields("dat010").Value = Today
                                                            adoRs(0).Fields("dat020").Value = System.DBNull.Value

                                                            intCount_Group += 1
                                                            adoRs(0).Fields("sin020").Value = intCount_Group
                                                            adoRs(0).Fields("sin021").Value = 1
                                                            adoRs(0).Fields("sin022").Value = 0

                                                            adoRs(0).Fields("vch021").Value = " - "
                                                            If .Update(adoRs(0)) Then 'Update
                                                                '正常終了
                                                            Else
                                                                Log(36, .Exception, EventLogEntryType.Warning)
                                                                strException = .Exception
                                                                .CancelUpdate(adoRs(0))
                                                                Return False
                                                            End If
                                                        Else
                                                            Log(37, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            Return False
                                                        End If
                                                    End If
                                                Else
                                                    If .AddNew(adoRs(0)) Then   'AddNew
                                                        adoRs(0).Fields("tin000").Value = intTool + 10
                                                        adoRs(0).Fields("int000").Value = lngUID
                                                        lngMID = lngMID + 1
                                                        adoRs(0).Fields("int001").Value = lngMID
                                                        adoRs(0).Fields("sin000").Value = 0
                                                        ' A file with no extension has an empty Extension,
                                                        ' so Substring(1) throws, here or in the suffixed
                                                        ' branch above. The Catch below then logs code 40
                                                        ' and returns False.
                                                        adoRs(0).Fields("vch000").Value = fi.Extension.Substring(1)
                                                        adoRs(0).Fields("sin001").Value = -100
                                                        adoRs(0).Fields("sin002").Value = frm.TabControl1.TabPages(shtTAB).Tag
                                                        adoRs(0).Fields("sin003").Value = False
                                                        adoRs(0).Fields("sin004").Value = True

                                                        Select Case frm.intDisp
                                                            Case 0
                                                                adoRs(0).Fields("sin010").Value = False
                                                            Case 1
                                                                adoRs(0).Fields("sin010").Value = 2
                                                        End Select

                                                        ' Unlike the spreadsheet branch, sin011 is always 0
                                                        ' here, because the tab caption is not searched for
                                                        ' a line number.
                                                        adoRs(0).Fields("sin011").Value = 0
                                                        adoRs(0).Fields("tin010").Value = 0
                                                        adoRs(0).Fields("int010").Value = 0
                                                        adoRs(0).Fields("int011").Value = 0
                                                        adoRs(0).Fields("int012").Value = 0
                                                        adoRs(0).Fields("vch010").Value = strFN
                                                        adoRs(0).Fields("vch011").Value = "ユーザーファイル"
                                                        adoRs(0).Fields("vch012").Value = strCode
                                                        adoRs(0).Fields("tex010").Value = ""
                                                        adoRs(0).Fields("tex011").Value = ""
                                                        adoRs(0).Fields("dat010").Value = Today
                                                        adoRs(0).Fields("dat020").Value = System.DBNull.Value

                                                        intCount_Group += 1
                                                        adoRs(0).Fields("sin020").Value = intCount_Group
                                                        adoRs(0).Fields("sin021").Value = 1
                                                        adoRs(0).Fields("sin022").Value = 0

                                                        adoRs(0).Fields("vch021").Value = " - "
                                                        If .Update(adoRs(0)) Then 'Update
                                                            '正常終了
                                                        Else
                                                            Log(38, .Exception, EventLogEntryType.Warning)
                                                            strException = .Exception
                                                            .CancelUpdate(adoRs(0))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(39, .Exception, EventLogEntryType.Warning)
                                                        strException = .Exception
                                                        Return False
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                Log(40, ex.Message, EventLogEntryType.Error)
                                                strException = ex.Message
                                                Return False
                                            Finally
                                                .Close(adoRs(1))
                                            End Try
                                        Else
                                            Log(41, .Exception, EventLogEntryType.Warning)
                                            strException = .Exception
                                            Return False
                                        End If

                                        '画像/バイナリ
                                        strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & intTool + 10 & _
                                                " AND int000 = " & lngUID & _
                                                " AND int001 = " & lngMID
                                        ' The t_0011 row is found or created under the same key
                                        ' rule as in the spreadsheet branch, with lngMID as it
                                        ' stands after this file's t_0010 row.
                                        If .Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                            Try
                                                If Not adoRs(1).BOF And Not adoRs(1).EOF Then
                                                    adoRs(1).Fields("sin010").Value = 0
                                                    Dim stream As New ADODB.Stream
                                                    With stream
                                                        .Type = ADODB.StreamTypeEnum.adTypeBinary
                                                        .Open()
                                                        ' Files that are not spreadsheets are stored byte
                                                        ' for byte from the path the user picked, with no
                                                        ' temp copy.
                                                        .LoadFromFile(FilePath(i))
                                                        adoRs(1).Fields("ima010").Value = .Read
                                                        .Close()
                                                    End With
                                                    stream = Nothing
                                                    If .Update(adoRs(1)) Then
                                                    Else
                                                        .CancelUpdate(adoRs(1))
                                                        Return False
                                                    End If
                                                Else
                                                    If .AddNew(adoRs(1)) Then   'AddNew
                                                        adoRs(1).Fields("tin000").Value = intTool + 10
                                                        adoRs(1).Fields("int000").Value = lngUID
                                                        adoRs(1).Fields("int001").Value = lngMID
                                                        adoRs(1).Fields("sin010").Value = 0
                                                        Dim stream As New ADODB.Stream
                                                        With stream
                                                            .Type = ADODB.StreamTypeEnum.adTypeBinary
                                                            .Open()
                                                            .LoadFromFile(FilePath(i))
                                                            adoRs(1).Fields("ima010").Value = .Read
                                                            .Close()
                                                        End With
                                                        stream = Nothing
                                                        If .Update(adoRs(1)) Then
                                                        Else
                                                            .CancelUpdate(adoRs(1))
                                                            Return False
                                                        End If
                                                    Else
                                                        Return False
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                Log(42, ex.Message, EventLogEntryType.Error)
                                                strException = ex.Message
                                                Return False
                                            Finally
                                                .Close(adoRs(1))
                                            End Try
                                        Else
                                            Log(43, .Exception, EventLogEntryType.Warning)
                                            strException = .Exception
                                            Return False
                                        End If
                                End Select
                            Next
                        Catch ex As Exception
                            ' This Catch ends the whole batch, so files after the one that failed
                            ' are not processed at all.
                            Log(29, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False
                        Finally
                            .Close(adoRs(0))
                        End Try
                    Else
                        ' When t_0010 cannot be opened, no file is processed. Excel has already
                        ' been started, though, and the outer Finally shuts it down.
                        Log(30, .Exception, EventLogEntryType.Warning)
                        strException = .Exception
                        Return False
                    End If
                End With
            Else
                ' A failed E000MID ends the call before any file is touched. As with the group
                ' step, strException gets fixed text rather than the underlying error.
                strException = "新しい　ID を取得できませんでした。"
                Return False
            End If
        Catch ex As Exception
            Log(31, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally
            ' Cleanup runs on every exit, including each Return False. The workbooks collection is
            ' closed and released before Quit, and every COM reference is released even when Close
            ' or Quit throws.
            If Not (objBooks Is Nothing) Then
                Try
                    ' Workbooks.Close closes every book still open in this Excel instance,
                    ' including one left open when an error struck before its own Close. A failure
                    ' here is only logged.
                    objBooks.Close()
                Catch ex As Exception
                    Log(32, ex.Message, EventLogEntryType.Error)
                Finally
                    'オブジェクトを開放（必須）
                    ModuB.MRComObject(objBooks)
                End Try
            End If

            If Not (objExcel Is Nothing) Then
                Try
                    ' Quit runs only after the Workbooks collection has been closed and released.
                    ' A failed Quit is logged as code 33 and does not stop the progress bar from
                    ' being hidden below.
                    objExcel.Quit()
                Catch ex As Exception
                    Log(33, ex.Message, EventLogEntryType.Error)
                Finally
                    'オブジェクトを開放（必須）
                    ModuB.MRComObject(objExcel)
                End Try
            End If

            'プログレス非表示
            PBar(4, 0, "")
            ' The progress bar is hidden here, so it is cleared on failure as well as on success.
            PBar(1, 0, "")

        End Try
        ' Reaching this line means every file in FilePath was added, because every failure path
        ' has already returned False above.
        Return True
    End Function
#End Region

End Module
