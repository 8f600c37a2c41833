' Dispatches menu commands for an M060F form: mn0 picks the menu group and mn1 the command. Group
' 0 hands "back" and "add" to T200B and then rebuilds the tree. Group 1 works on the form's first
' TreeView, using either the ids of checked nodes gathered into frm.CheckArray by M060TreChk or
' the digits after the first character of the selected node's name. With those ids it renames
' t_2060 rows, attaches an Excel workbook as a binary t_2065 row linked through int004, deletes
' sheets or folders, or edits tree items. State on frm (the Excel COM objects, intChange,
' t_2065_int001_Count, blnClose) is shared with the called M060 routines.
Imports g2.ADODB_Processing

Partial Module M060B
    ''' <summary>
    ''' Only mn0, mn1 and mn2 are read in this routine; mn2 is used only by the group-0 commands.
    ''' frm is read and written throughout as the holder of record keys, tree, Excel objects and
    ''' change flags.
    ''' </summary>
    Public Sub M060Mnu(ByRef frm As M060F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        ' cmd is used only for the DELETE that removes an orphaned t_2065 row after a failed file
        ' attach.
        Dim cmd As New Command
        ' rs is the ADODB_Processing helper: Open, Update, AddNew and Close take the Recordset to
        ' act on, return True or False, and leave a message in rs.Exception when they return
        ' False.
        Dim rs As New Recordset
        Dim ff As String
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim intKai As Short
        Dim intLvl As Short
        Dim intDo As Integer
        Dim intMst As Integer
        Dim intInp As Short
        Dim Item As Object
        ' Rst(0) holds t_2060 rows and Rst(1) holds t_2065 rows, so both can be open together when
        ' an existing sheet is replaced.
        Dim Rst(1) As ADODB.Recordset
        ' Epif has several uses: the name prompt text for a rename, the ";"-joined workbook names
        ' when a file is added, and the "T"+id tree key when a folder is deleted. Starting at ""
        ' lets the first workbook name go in without a leading ";".
        Dim Epif As String = ""
        Dim eFile As String
        ' nf starts False and is set True only when M060TreChk returns True. In the file-attach
        ' path it then also serves as a failure flag that a successful link clears.
        Dim nf As Boolean

        Dim bs As ADODB.Stream
        Dim N As System.Windows.Forms.TreeNode
        Select Case mn0
            Case 0
                ' bytKub, lngTbl and lngRec are copied from the form. lngTbl and lngRec are
                ' narrowed to Short with CShort, which throws OverflowException above 32767; for
                ' example, lngTbl = 3 gives intKai = 3.
                bytKub = frm.bytKub
                lngTbl = frm.lngTbl
                lngRec = frm.lngRec
                intKai = CShort(lngTbl)
                intLvl = CShort(lngRec)
                Select Case mn1
                    Case 6 'ﾊﾞｯｸ
                        ' A False result from T200Out ends the command with nothing else done.
                        If T200B.T200Out(mn2, intLvl, intKai) = False Then Exit Sub
                    Case 7 '追加
                        ' The add command passes mn2 offset by 10 (mn2 = 2 sends 12). A False
                        ' result stops before the form is marked changed or saved.
                        If T200B.T200Ins(mn2 + 10, intLvl, intKai) = False Then Exit Sub
                        ' -1 is Visual Basic's numeric True, so this marks the form as changed
                        ' before M000Upd runs.
                        frm.intChange = -1
                        ' The save must succeed before the counts are reloaded and the tree is
                        ' rebuilt; on False the tree is left as it was.
                        If M000B.M000Upd(frm) = False Then Exit Sub
                        ' The tree is rebuilt whatever M060GetCou returns.
                        If M060GetCou(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec) = False Then
                        End If

                        ' Clearing first makes M060Tre build a fresh tree from root key "T0"
                        ' instead of appending to the old nodes.
                        frm.TreeView(0).Nodes.Clear()
                        M060Tre(frm, 0, 20, "T0")
                End Select
            Case 1
                Select Case mn1
                    Case 1 'ﾁｪｯｸ
                        ' CheckArray is emptied before M060TreChk fills it. Entries are read from
                        ' index 1 to Count - 1, so Count > 1 means at least one checked id.
                        frm.CheckArray_ReDim(0)
                        If M060TreChk(frm, frm.TreeView(0).Nodes) = True Then nf = True

                        If nf And frm.CheckArray_Count > 1 Then
                            ' The first checked id's current tex010 text becomes the default in
                            ' the rename prompt that covers every checked id.
                            intDo = frm.CheckArray(1)
                            ' t_2060 rows are keyed by tin000 = bytKub + 20, int000 = lngRec and
                            ' int001 = node id; for example, bytKub 1, lngRec 5 and id 12 select
                            ' tin000 21, int000 5, int001 12.
                            ff = SQL_SELECT_FROM("t_2060") & " WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & frm.lngRec & " AND int001 = " & intDo
                            ' A forward-only, read-only cursor is enough because this open only
                            ' reads the default name.
                            If rs.Open(My.Settings.ADODB_ConnectionClass, Rst(0), ff, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    ' If no row matches, Epif keeps its empty start value and the
                                    ' prompt opens blank.
                                    If Rst(0).BOF = False And Rst(0).EOF = False Then
                                        If IsDBNull(Rst(0).Fields("tex010").Value) = False Then
                                            Epif = Rst(0).Fields("tex010").Value
                                        Else
                                            Epif = ""
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                Finally
                                    ' Finally closes the recordset even when reading the field
                                    ' throws.
                                    rs.Close(Rst(0))
                                End Try
                            Else
                                Log(2, rs.Exception, EventLogEntryType.Warning)
                            End If

                            ' InputBox returns "" on Cancel, so cancelling and clearing the text
                            ' both skip the update loop.
                            Epif = InputBox(Epif, "名前変更", Epif)
                            If Len(Epif) > 0 Then
                                For intInp = 1 To frm.CheckArray_Count - 1
                                    intDo = frm.CheckArray(intInp)
                                    ' Id 1 is refused. The warning is shown once for each such
                                    ' entry, and the loop carries on with the remaining ids.
                                    If intDo = 1 Then
                                        Beep()
                                        MessageBox.Show("この階層にはネームの更新はできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Else
                                        ff = SQL_SELECT_FROM("t_2060") & " WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & frm.lngRec & " AND int001 = " & intDo
                                        ' A dynamic, optimistic cursor is used here because the
                                        ' row is edited in place and written back with rs.Update.
                                        If rs.Open(My.Settings.ADODB_ConnectionClass, Rst(0), ff, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                            Try
                                                If Rst(0).BOF = False And Rst(0).EOF = False Then
                                                    Rst(0).Fields("tex010").Value = Epif
                                                    ' When Update fails, CancelUpdate drops the pending
                                                    ' edit so the close in Finally does not carry it.
                                                    If rs.Update(Rst(0)) = True Then
                                                        frm.intChange = True
                                                    Else
                                                        Log(3, rs.Exception, EventLogEntryType.Warning)
                                                        rs.CancelUpdate(Rst(0))
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                Log(4, ex.Message, EventLogEntryType.Error)
                                            Finally
                                                rs.Close(Rst(0))
                                            End Try
                                        Else
                                            Log(5, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Next intInp
                            End If
                        Else
                            ' With no checked ids, the command falls back to the selected node,
                            ' and does nothing more if none is selected.
                            If IsNothing(frm.TreeView(0).SelectedNode) Then
                                Beep()
                                MessageBox.Show("ここには、マスターシートはありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                ' Node names are a prefix letter plus the id: "T12".Substring(1)
                                ' gives "12", then 12. This line sits outside any Try, so a
                                ' non-numeric suffix makes CInt throw InvalidCastException to the
                                ' caller.
                                intDo = CInt(frm.TreeView(0).SelectedNode.Name.Substring(1))
                                If intDo = 1 Then
                                    Beep()
                                    MessageBox.Show("この階層にはネームの更新はできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Else
                                    ff = SQL_SELECT_FROM("t_2060") & " WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & frm.lngRec & " AND int001 = " & intDo
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, Rst(0), ff, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                        Try
                                            If Rst(0).BOF = False And Rst(0).EOF = False Then
                                                If IsDBNull(Rst(0).Fields("tex010").Value) = False Then
                                                    Epif = Rst(0).Fields("tex010").Value
                                                Else
                                                    Epif = ""
                                                End If
                                                ' The prompt runs while Rst(0) is still open, so the
                                                ' answer is written to the same row that supplied
                                                ' the default.
                                                Epif = InputBox(Epif, "名前変更", Epif)
                                                If Len(Epif) > 0 Then
                                                    Rst(0).Fields("tex010").Value = Epif
                                                    If rs.Update(Rst(0)) = True Then
                                                        frm.intChange = True
                                                    Else
                                                        Log(6, rs.Exception, EventLogEntryType.Warning)
                                                        rs.CancelUpdate(Rst(0))
                                                    End If
                                                End If
                                            Else
                                                ' An id with no t_2060 row gets the same notice as
                                                ' having no selection.
                                                Beep()
                                                MessageBox.Show("ここには、マスターシートはありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            End If
                                        Catch ex As Exception
                                            Log(7, ex.Message, EventLogEntryType.Error)
                                        Finally
                                            rs.Close(Rst(0))
                                        End Try
                                    Else
                                        Log(8, rs.Exception, EventLogEntryType.Warning)
                                    End If
                                End If
                            End If
                        End If
                    Case 2 'ﾌｧｲﾙ追加
                        ' The selected node is required both as the fallback target and for the
                        ' display refresh after the attach.
                        If IsNothing(frm.TreeView(0).SelectedNode) Then
                            Beep()
                            MessageBox.Show("ここには、マスターシートはありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' The dialog belongs to N100F, so its Title, Filter and directory
                            ' settings are overwritten on every use.
                            Dim MyOFD As OpenFileDialog = N100F.OpenFileDialog1
                            With MyOFD
                                .Title = "マスターシートファイル"
                                .DefaultExt = "xls" 'ﾃﾞﾌｫﾙﾄの拡張子
                                .FileName = "" 'ﾃﾞﾌｫﾙﾄのファイル名
                                .Filter = "エクセル (*.xls)|*.xls"
                                ' A Nothing setting leaves InitialDirectory as it is; a saved
                                ' directory is applied only if it still exists.
                                If My.Settings.OpenFileDialog_Directory = Nothing Then
                                ElseIf IO.Directory.Exists(My.Settings.OpenFileDialog_Directory) Then
                                    .InitialDirectory = My.Settings.OpenFileDialog_Directory
                                End If
                                Try
                                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        Dim [iF] As New System.IO.FileInfo(.FileName)
                                        ' The chosen folder is remembered as soon as OK is
                                        ' pressed, even if the file is rejected below.
                                        My.Settings.OpenFileDialog_Directory = [iF].DirectoryName

                                        ' The path is lowercased so the folder test and the
                                        ' extension test below ignore case.
                                        eFile = LCase(.FileName)
                                        ' InStr returns 0 when the application folder text is not
                                        ' found in the path, so any file at or under that folder
                                        ' is rejected. For example, with the application in
                                        ' c:\app, the file c:\app\data\a.xls is refused.
                                        If InStr(eFile, LCase(My.Application.Info.DirectoryPath.ToString)) = 0 Then
                                            ' Only the last four characters are compared, so
                                            ' "book.xlsx" yields "xlsx" and is rejected.
                                            ff = Right(eFile, 4)
                                            If ff = ".xls" Then
                                                PBar(-1, 6, "ﾏｽﾀｰﾌｧｲﾙ 読込中")
                                                PBar(4, 0, "")
                                                ' blnClose stays True while the Excel objects are
                                                ' torn down and recreated and is reset to False once
                                                ' they are released.
                                                frm.blnClose = True
                                                ' Alerts are switched off before the close so Excel
                                                ' does not stop with a save prompt.
                                                If frm.mBooksExcel Is Nothing = False Then
                                                    Try
                                                        frm.mBooksExcel.Application.DisplayAlerts = False
                                                    Catch ex As Exception
                                                        Log(9, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                    End Try
                                                End If
                                                If frm.mAppExcel Is Nothing = False Then
                                                    Try
                                                        ' Saved is set to False and the workbook is then
                                                        ' closed with SaveChanges False, so its edits are
                                                        ' discarded.
                                                        CType(frm.mAppExcel.ActiveWorkbook, Microsoft.Office.Interop.Excel.Workbook).Saved = False
                                                    Catch ex As Exception
                                                        Log(10, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                    End Try
                                                End If
                                                If frm.mBookExcel Is Nothing = False Then
                                                    Try
                                                        frm.mBookExcel.Close(False)
                                                    Catch ex As Exception
                                                        Log(11, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        ' The COM wrapper is released in Finally so it is
                                                        ' freed even when Close throws.
                                                        MRComObject(frm.mBookExcel)
                                                    End Try
                                                End If
                                                If frm.mBooksExcel Is Nothing = False Then
                                                    Try
                                                        frm.mBooksExcel.Close()
                                                    Catch ex As Exception
                                                        Log(12, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        MRComObject(frm.mBooksExcel)
                                                    End Try
                                                End If
                                                ' The chosen file is copied over temp.xls (overwrite
                                                ' True) in a folder under the temp path, and Excel
                                                ' then works on that copy. File.Copy throws
                                                ' DirectoryNotFoundException if that folder is
                                                ' missing, and the outer Catch reports it.
                                                System.IO.File.Copy(.FileName, System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls", True)

                                                ' An existing Excel instance is reused. A new one is
                                                ' placed beside the form at three quarters of its
                                                ' coordinates: with form Left 100 and Width 800,
                                                ' Excel's Left is 675.
                                                If frm.mAppExcel Is Nothing Then
                                                    frm.mAppExcel = CreateObject("Excel.Application")
                                                    frm.mAppExcel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal
                                                    frm.mAppExcel.Left = (frm.Left + frm.Width) * 0.75
                                                    frm.mAppExcel.Top = frm.Top * 0.75
                                                    Master_Create_Object(frm.mAppExcel)
                                                    frm.mAppExcel.Height = frm.Height * 0.75
                                                    frm.mAppExcel.Visible = True
                                                    ' The new Excel instance's process id is kept on the
                                                    ' form alongside the COM reference.
                                                    frm.intID = Process_ID(frm.mAppExcel)
                                                    frm.mAppExcel.DisplayFormulaBar = True
                                                Else
                                                    If frm.mAppExcel.Visible = False Then frm.mAppExcel.Visible = True
                                                End If
                                                ' The Workbooks collection is stored on the form so
                                                ' the teardown code further down and in later calls
                                                ' can close and release it.
                                                frm.mBooksExcel = frm.mAppExcel.Workbooks
                                                frm.mBookExcel = frm.mBooksExcel.Open(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls")
                                                If frm.mBookExcel Is Nothing = False Then
                                                    frm.mBookExcel.Windows(1).Visible = True
                                                    ' Sheets are walked from last to first, with 1-based
                                                    ' sheet indexes as intA + 1. Each is made visible
                                                    ' and its A1 selected, so with 3 sheets the order is
                                                    ' 3, 2, 1 and the first sheet ends up active.
                                                    For intA As Integer = frm.mBookExcel.WorkSheets.Count - 1 To 0 Step -1
                                                        frm.mBookExcel.Sheets(intA + 1).Visible = True
                                                        frm.mBookExcel.Sheets(intA + 1).Select(True)
                                                        frm.mBookExcel.Sheets(intA + 1).Range("A1").Select()
                                                    Next intA
                                                    frm.mBookExcel.Windows(1).DisplayGridlines = True
                                                    frm.mBookExcel.Windows(1).DisplayHeadings = False
                                                    ' The workbook's defined names are joined with ";"
                                                    ' (names Area and Total give "Area;Total"). The
                                                    ' result is written into tex010 of the linked t_2060
                                                    ' rows.
                                                    For Each Item In frm.mBookExcel.Names
                                                        If Epif.Length = 0 Then
                                                            Epif = Item.Name
                                                        Else
                                                            Epif &= ";" & Item.Name
                                                        End If
                                                    Next Item
                                                End If
                                                ' The second teardown differs from the first:
                                                ' instead of discarding, it calls Save, which writes
                                                ' temp.xls back to disk before the bytes are loaded
                                                ' into the database.
                                                If frm.mBooksExcel Is Nothing = False Then
                                                    Try
                                                        frm.mBooksExcel.Application.DisplayAlerts = False
                                                    Catch ex As Exception
                                                        Log(14, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                    End Try
                                                End If
                                                If frm.mAppExcel Is Nothing = False Then
                                                    Try
                                                        CType(frm.mAppExcel.ActiveWorkbook, Microsoft.Office.Interop.Excel.Workbook).Saved = True
                                                        CType(frm.mAppExcel.ActiveWorkbook, Microsoft.Office.Interop.Excel.Workbook).Save()
                                                    Catch ex As Exception
                                                        Log(15, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                    End Try
                                                End If
                                                If frm.mBookExcel Is Nothing = False Then
                                                    Try
                                                        frm.mBookExcel.Close(False)
                                                    Catch ex As Exception
                                                        Log(16, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        MRComObject(frm.mBookExcel)
                                                    End Try
                                                End If
                                                If frm.mBooksExcel Is Nothing = False Then
                                                    Try
                                                        frm.mBooksExcel.Close()
                                                    Catch ex As Exception
                                                        Log(17, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        MRComObject(frm.mBooksExcel)
                                                    End Try
                                                End If
                                                ' The Excel objects are released by now, so the form
                                                ' is no longer flagged as closing them.
                                                frm.blnClose = False

                                                'レコードにフォルダがあった場合､最下層の子にしか追加できないようにチェックをかけます。
                                                frm.CheckArray_ReDim(0)
                                                ' The checked ids are gathered again at this point,
                                                ' after Excel has been used, to decide between
                                                ' linking the sheet to every checked id and to the
                                                ' selected node only.
                                                If M060TreChk(frm, frm.TreeView(0).Nodes) = True Then nf = True
                                                If nf And frm.CheckArray_Count > 1 Then
                                                    ' The whole t_2065 table is opened with no WHERE
                                                    ' clause, only to append one row.
                                                    ff = SQL_SELECT_FROM("t_2065")
                                                    If rs.Open(My.Settings.ADODB_ConnectionClass, Rst(1), ff, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                                        Try
                                                            ' The form's counter is raised before AddNew, so
                                                            ' intMst is the new sheet id. The counter stays
                                                            ' raised even if the insert fails.
                                                            frm.t_2065_int001_Count += 1
                                                            intMst = frm.t_2065_int001_Count
                                                            If rs.AddNew(Rst(1)) = True Then
                                                                ' The t_2065 row uses the same tin000 and int000
                                                                ' values as the t_2060 rows, with int001 set to the
                                                                ' new sheet id.
                                                                Rst(1).Fields("tin000").Value = frm.bytKub + 20
                                                                Rst(1).Fields("int000").Value = frm.lngRec
                                                                Rst(1).Fields("int001").Value = intMst
                                                                Rst(1).Fields("int003").Value = 0
                                                                Rst(1).Fields("tin001").Value = 0
                                                                Rst(1).Fields("dat010").Value = Now
                                                                bs = New ADODB.Stream
                                                                ' Type 1 is adTypeBinary. Read() with no argument
                                                                ' returns the whole file as a byte array for the
                                                                ' ima010 column.
                                                                bs.Type = 1
                                                                bs.Open()
                                                                bs.LoadFromFile(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls")
                                                                Rst(1).Fields("ima010").Value = bs.Read()
                                                                bs.Close()
                                                                bs = Nothing
                                                                If rs.Update(Rst(1)) = True Then
                                                                    frm.intChange = True
                                                                Else
                                                                    Log(19, rs.Exception, EventLogEntryType.Warning)
                                                                    rs.CancelUpdate(Rst(1))
                                                                End If
                                                            Else
                                                                Log(20, rs.Exception, EventLogEntryType.Warning)
                                                            End If
                                                        Catch ex As Exception
                                                            Log(21, ex.Message, EventLogEntryType.Error)
                                                        Finally
                                                            rs.Close(Rst(1))
                                                        End Try
                                                    Else
                                                        Log(22, rs.Exception, EventLogEntryType.Warning)
                                                    End If
                                                    '最後にチェックされた子に追加でき､親にはなれません。
                                                    For intInp = 1 To frm.CheckArray_Count - 1
                                                        intDo = frm.CheckArray(intInp)
                                                        ' Id 1 is skipped with a warning, and the loop
                                                        ' continues.
                                                        If intDo = 1 Then
                                                            Beep()
                                                            MessageBox.Show("この階層にはシートの更新はできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                        ElseIf M060MeiDel(frm, intDo) = True Then
                                                            ff = SQL_SELECT_FROM("t_2060") & " WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & frm.lngRec & " AND int001 = " & intDo
                                                            If rs.Open(My.Settings.ADODB_ConnectionClass, Rst(0), ff, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                                                Try
                                                                    If Rst(0).BOF = False And Rst(0).EOF = False Then
                                                                        Rst(0).Fields("int004").Value = intMst
                                                                        Rst(0).Fields("tex010").Value = Epif
                                                                        If rs.Update(Rst(0)) = True Then
                                                                            frm.intChange = True
                                                                            ' One successful link is enough to keep the new
                                                                            ' t_2065 row.
                                                                            nf = False
                                                                        Else
                                                                            Log(23, rs.Exception, EventLogEntryType.Warning)
                                                                            rs.CancelUpdate(Rst(0))
                                                                        End If
                                                                    End If
                                                                Catch ex As Exception
                                                                    Log(24, ex.Message, EventLogEntryType.Error)
                                                                Finally
                                                                    rs.Close(Rst(0))
                                                                End Try
                                                            Else
                                                                Log(25, rs.Exception, EventLogEntryType.Warning)
                                                            End If
                                                        End If
                                                    Next intInp
                                                    ''エラー時は前段で追加したレコードを削除する。
                                                    If nf = True Then
                                                        ff = "DELETE FROM t_2065 WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & frm.lngRec & " AND int001 = " & intMst.ToString
                                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                        cmd.CommandText = ff
                                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                                                            Log(26, cmd.Exception, EventLogEntryType.Warning)
                                                        End If
                                                    End If
                                                Else
                                                    ' This branch attaches the sheet only to the
                                                    ' selected node, whose name supplies the id as in
                                                    ' the rename path.
                                                    intDo = CInt(frm.TreeView(0).SelectedNode.Name.Substring(1))
                                                    If intDo = 1 Then
                                                        Beep()
                                                        MessageBox.Show("この階層にはシートの更新はできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                    Else
                                                        ff = SQL_SELECT_FROM("t_2060") & " WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & frm.lngRec & " AND int001 = " & intDo
                                                        If rs.Open(My.Settings.ADODB_ConnectionClass, Rst(0), ff, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                                            Try
                                                                If Rst(0).BOF = False And Rst(0).EOF = False Then
                                                                    ' int004 links the t_2060 row to its sheet; a null
                                                                    ' value is taken as 0, meaning no sheet is linked
                                                                    ' yet.
                                                                    If IsDBNull(Rst(0).Fields("int004").Value) = False Then
                                                                        intMst = Rst(0).Fields("int004").Value
                                                                    Else
                                                                        intMst = 0
                                                                    End If
                                                                    ff = SQL_SELECT_FROM("t_2065") & " WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & frm.lngRec & " AND int001 = " & intMst
                                                                    ' Rst(1) is opened while Rst(0) is still open, so
                                                                    ' the t_2060 row can be updated in the same step.
                                                                    If rs.Open(My.Settings.ADODB_ConnectionClass, Rst(1), ff, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                                                        Try
                                                                            ' When a linked sheet row exists, the user must
                                                                            ' confirm replacement. The default button is No, so
                                                                            ' pressing Enter keeps the old sheet.
                                                                            If Rst(1).BOF = False And Rst(1).EOF = False Then
                                                                                Beep()
                                                                                If MessageBox.Show("既にマスターシートが存在します、置き換えますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                                                                    ' On Yes, the name list goes to t_2060 and the file
                                                                                    ' bytes overwrite ima010 in the existing t_2065 row.
                                                                                    ' A failure on the first update does not stop the
                                                                                    ' second.
                                                                                    Rst(0).Fields("tex010").Value = Epif
                                                                                    If rs.Update(Rst(0)) = True Then
                                                                                    Else
                                                                                        Log(27, rs.Exception, EventLogEntryType.Warning)
                                                                                        rs.CancelUpdate(Rst(0))
                                                                                    End If

                                                                                    Rst(1).Fields("dat010").Value = Now
                                                                                    bs = New ADODB.Stream
                                                                                    bs.Type = 1
                                                                                    bs.Open()
                                                                                    bs.LoadFromFile(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls")
                                                                                    Rst(1).Fields("ima010").Value = bs.Read()
                                                                                    bs.Close()
                                                                                    bs = Nothing
                                                                                    If rs.Update(Rst(1)) = True Then
                                                                                        frm.intChange = True
                                                                                    Else
                                                                                        Log(28, rs.Exception, EventLogEntryType.Warning)
                                                                                        rs.CancelUpdate(Rst(1))
                                                                                    End If
                                                                                End If
                                                                            Else
                                                                                ' A new sheet id is drawn only when int004 was
                                                                                ' empty. A nonzero int004 with no matching t_2065
                                                                                ' row reuses that id; for example, int004 = 0 with
                                                                                ' counter 7 gives 8.
                                                                                If intMst = 0 Then
                                                                                    frm.t_2065_int001_Count += 1
                                                                                    intMst = frm.t_2065_int001_Count
                                                                                End If
                                                                                ' t_2060 is pointed at intMst before the t_2065
                                                                                ' insert, so if the insert fails the t_2060 row
                                                                                ' still refers to that id.
                                                                                Rst(0).Fields("int004").Value = intMst
                                                                                Rst(0).Fields("tex010").Value = Epif
                                                                                If rs.Update(Rst(0)) = True Then
                                                                                Else
                                                                                    Log(29, rs.Exception, EventLogEntryType.Warning)
                                                                                    rs.CancelUpdate(Rst(0))
                                                                                End If

                                                                                If rs.AddNew(Rst(1)) = True Then
                                                                                    Rst(1).Fields("tin000").Value = frm.bytKub + 20
                                                                                    Rst(1).Fields("int000").Value = frm.lngRec
                                                                                    Rst(1).Fields("int001").Value = intMst
                                                                                    Rst(1).Fields("int003").Value = 0
                                                                                    Rst(1).Fields("tin001").Value = 0
                                                                                    Rst(1).Fields("dat010").Value = Now
                                                                                    bs = New ADODB.Stream
                                                                                    bs.Type = 1
                                                                                    bs.Open()
                                                                                    bs.LoadFromFile(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls")
                                                                                    Rst(1).Fields("ima010").Value = bs.Read()
                                                                                    bs.Close()
                                                                                    bs = Nothing
                                                                                    If rs.Update(Rst(1)) = True Then
                                                                                        frm.intChange = True
                                                                                    Else
                                                                                        Log(30, rs.Exception, EventLogEntryType.Warning)
                                                                                        rs.CancelUpdate(Rst(1))
                                                                                    End If
                                                                                Else
                                                                                    Log(31, rs.Exception, EventLogEntryType.Warning)
                                                                                End If

                                                                            End If
                                                                        Catch ex As Exception
                                                                            Log(32, ex.Message, EventLogEntryType.Error)
                                                                        Finally
                                                                            rs.Close(Rst(1))
                                                                        End Try
                                                                    Else
                                                                        Log(33, rs.Exception, EventLogEntryType.Warning)
                                                                    End If
                                                                End If
                                                            Catch ex As Exception
                                                                Log(34, ex.Message, EventLogEntryType.Error)
                                                            Finally
                                                                rs.Close(Rst(0))
                                                            End Try
                                                        Else
                                                            Log(35, rs.Exception, EventLogEntryType.Warning)
                                                        End If
                                                    End If
                                                End If
                                                ' The display refresh below runs after both attach
                                                ' branches, including after database failures that
                                                ' were only logged.
                                                PBar(4, 0, "")
                                                ' strFile is cleared before M060Ole reloads the
                                                ' content for the selected node's id.
                                                frm.strFile = ""
                                                M060Ole(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec, CInt(frm.TreeView(0).SelectedNode.Name.Substring(1)))
                                            Else
                                                Beep()
                                                ' Reached when the path does not end in ".xls".
                                                MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｧｲﾙの種類はExcel(xls)ﾌｧｲﾙです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            End If
                                        Else
                                            Beep()
                                            ' Reached when the path lies inside the application
                                            ' folder.
                                            MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｫﾙﾀﾞは " & My.Application.Info.DirectoryPath.ToString & "以外です。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Errors not caught further in, from the dialog, the copy,
                                    ' Excel or the outer record opens, are logged and shown, and
                                    ' the remaining steps of the attach are skipped.
                                    Log(36, ex.Message, EventLogEntryType.Error)
                                    Beep()
                                    MessageBox.Show(ex.Message & "　読み込みできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Finally
                                    ' The progress bar is reset in Finally, whether the dialog was
                                    ' cancelled, the file was rejected or an error occurred.
                                    PBar(1, 0, "")
                                End Try
                            End With
                        End If
                    Case 3 'ﾌｧｲﾙ削除

                        Beep()
                        ' Deletion runs only while frm.intFind is negative; otherwise the command
                        ' only beeps.
                        If frm.intFind < 0 Then
                            ' The answer is kept in My.Settings.Q000F_Action and compared with
                            ' vbYes, which has the same value (6) as DialogResult.Yes. The default
                            ' button is No.
                            My.Settings.Q000F_Action = MessageBox.Show("選択されているマスターシートを削除します、よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case vbYes
                                    frm.CheckArray_ReDim(0)
                                    If M060TreChk(frm, frm.TreeView(0).Nodes) = True Then nf = True
                                    If nf And frm.CheckArray_Count > 1 Then
                                        ' The loop stops at the first id that M060MeiDel fails on;
                                        ' ids already processed stay deleted.
                                        For intInp = 1 To frm.CheckArray_Count - 1
                                            intDo = frm.CheckArray(intInp)
                                            If M060MeiDel(frm, intDo) = False Then
                                                Exit For
                                            End If
                                        Next intInp
                                        ' Mid(name, 2) gives the same digits as Substring(1). The
                                        ' display is refreshed for the selected node's id,
                                        ' whichever ids were checked.
                                        M060Ole(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec, CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2)))
                                    Else
                                        intDo = CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2))
                                        ' The display is refreshed only when the single deletion
                                        ' succeeds.
                                        If M060MeiDel(frm, intDo) = True Then
                                            M060Ole(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec, intDo)
                                        End If
                                    End If
                                Case vbNo
                            End Select
                        End If
                    Case 8
                    Case 9 'フォルダー全て削除
                        Beep()
                        ' As with file deletion, folder deletion runs only while frm.intFind is
                        ' negative.
                        If frm.intFind < 0 Then
                            My.Settings.Q000F_Action = MessageBox.Show("選択されているフォルダ内の全てのデータを削除します。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case vbYes
                                    frm.CheckArray_ReDim(0)
                                    If M060TreChk(frm, frm.TreeView(0).Nodes) = True Then nf = True
                                    If nf And frm.CheckArray_Count > 1 Then
                                        For intInp = 1 To frm.CheckArray_Count - 1
                                            intDo = frm.CheckArray(intInp)
                                            ' Each checked id goes to M060KaiDel. On success, the
                                            ' tree node with key "T" + id (id 12 gives "T12") is
                                            ' looked up through M060TreSub and removed.
                                            If M060KaiDel(frm, intDo) = True Then
                                                Epif = "T" & CStr(intDo)
                                                ' N is reset so a node found for an earlier id
                                                ' cannot be removed again when the lookup finds
                                                ' nothing.
                                                N = Nothing
                                                ' A False result from M060TreSub leaves the tree
                                                ' unchanged for that id.
                                                If M060TreSub(Epif, Epif, frm.TreeView(0).Nodes, N) = False Then
                                                ElseIf IsNothing(N) = False Then
                                                    frm.TreeView(0).Nodes.Remove(N)
                                                End If
                                            Else
                                                ' The loop stops at the first failed folder
                                                ' deletion; folders removed before it stay removed.
                                                Exit For
                                            End If
                                        Next intInp
                                        ' After removals, M060TreGak and M060Tre are called with
                                        ' the selected node's name to update the tree from that
                                        ' node.
                                        M060TreGak(frm, frm.TreeView(0).SelectedNode.Name, 2)
                                        M060Tre(frm, 0, 20, frm.TreeView(0).SelectedNode.Name)
                                    Else
                                        intDo = CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2))
                                        If M060KaiDel(frm, intDo) = True Then
                                            ' In the single-folder case, the selected node is
                                            ' removed from the tree only after M060KaiDel
                                            ' succeeds.
                                            frm.TreeView(0).Nodes.Remove(frm.TreeView(0).SelectedNode)
                                            M060TreGak(frm, frm.TreeView(0).SelectedNode.Name, 2)
                                            M060Tre(frm, 0, 20, frm.TreeView(0).SelectedNode.Name)
                                        End If
                                    End If
                                Case vbNo
                            End Select
                        End If
                    Case 40 '項目名変更
                        ' A node must be selected for the label edit to start.
                        If frm.TreeView(0).SelectedNode Is Nothing Then
                            Beep()
                            MessageBox.Show("対象の階層が選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' BeginEdit puts the node label into edit mode and works only when the
                            ' TreeView's LabelEdit property is True.
                            frm.TreeView(0).SelectedNode.BeginEdit()
                        End If
                    Case 41 '項目の追加
                        ' Adding an item is handed entirely to M060KaiAdd.
                        M060KaiAdd(frm)
                    Case 42 '項目の前に追加
                        ' Adding before the current item is handed entirely to M060KaiAddBefore.
                        M060KaiAddBefore(frm)
                    Case 70
                    Case 71
                    Case 72
                End Select
        End Select
    End Sub

End Module
