' Runs a wizard dialog that collects four text values and a date, then copies them onto the
' calling form. It also provides the database steps that create or duplicate a record keyed by a
' tool number and an integer ID. U000Sho prepares and shows the dialog, and U000Fun hands the
' input to U000Put when the dialog was not cancelled. U000AddKey reserves the next ID in t_1010
' under a table lock, and U000Add stores a spreadsheet file for a given ID in t_1011 from the temp
' folder. U000UpdKey and U000Upd instead copy an existing record's rows to a new key across t_1010
' to t_1013, writing the stored file back to the temp folder.
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' O000 プロシージャー
''' </summary>
''' <remarks></remarks>
Friend Module U000B
    ''' <summary>
    ''' Prepares the wizard form U000F and shows it modally. The calling form frm is kept in
    ''' U000F.frm so that U000Put can later write the entered values back into it.
    ''' </summary>
    Public Sub U000Sho(ByRef U000F As U000F, ByRef frm As Object)
        PBar(-1, 5, "新規 ウィザード 起動中")
        PBar(4, 0, "")
        '位置復元 -->
        If My.Settings.U000F_Location = Nothing Then
            ' Centering is applied only when no location has been saved; otherwise StartPosition
            ' is not changed here.
            U000F.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        End If
        '位置復元 <--
        'アイコン取得 -->
        U000F.Icon = My.Resources.ico1001
        'フォントサイズ縮小・表示位置変更 -->
        Font_Size(U000F)
        'フォントサイズ縮小・表示位置変更 <--
        PBar(4, 0, "")
        '初期化 -->
        U000F.frm = frm
        PBar(4, 0, "")
        U000Ini(U000F)
        PBar(4, 0, "")
        PBar(1, 0, "")
        ' ShowDialog blocks until the wizard closes, so every setup step above must run before it.
        U000F.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sets the shipping date picker (出荷日) to today and chooses its display format from the
    ''' S100F_date_format setting. In the era branch the prefix is built once from the value set
    ''' just above, that is today's date.
    ''' </summary>
    Public Function U000Ini(ByRef frm As U000F) As Boolean
        ' ====== 出荷日 ======
        Dim fc As New System.Globalization.JapaneseCalendar
        Dim jp As New System.Globalization.CultureInfo("ja-JP")

        frm._ImDate_0.Value = Today()
        frm._ImDate_0.Format = DateTimePickerFormat.Custom

        ' IndexOf returns -1 only when "gg" is absent, so a match at any position, including 0,
        ' selects the era branch.
        If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
            jp.DateTimeFormat.Calendar = fc
            jp.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"

            ' The first five characters of the setting are replaced by the era and two-digit era
            ' year already formatted with the Japanese calendar. For example, with "gg
            ' yy'年'MM'月'dd'日'", the prefix "gg yy" becomes formatted text and "'年'MM'月'dd'日'"
            ' stays a format for the picker. A setting shorter than 5 characters makes Substring
            ' throw.
            frm._ImDate_0.CustomFormat = frm._ImDate_0.Value.ToString("gg yy", jp) & My.Settings.S100F_date_format.Substring(5)
        Else
            frm._ImDate_0.CustomFormat = My.Settings.S100F_date_format
        End If

    End Function
    ''' <summary>
    ''' Completion step of the wizard: only when intCancel is 0 are the inputs copied to the calling
    ''' form and the first text box's content kept in strCap. Any other value leaves both untouched.
    ''' </summary>
    Public Function U000Fun(ByRef frm As U000F) As Boolean

        If frm.intCancel = 0 Then
            'データ記憶
            Call U000Put(frm)

            frm.strCap = frm.ImText(0).Text

        End If
    End Function
    ''' <summary>
    ''' Writes the wizard's inputs into the calling form held in frm.frm. Boxes 10 and 11 get fixed
    ''' values with Tag 0, and boxes 0 to 3 and the date picker receive the wizard's values. If
    ''' frm.frm was never set, as U000Sho does, it is Nothing and the first assignment throws.
    ''' </summary>
    Public Function U000Put(ByRef frm As U000F) As Boolean
        ' =============================================================
        ' U000F フォーム入力データを記憶
        ' =============================================================

        With frm.frm
            'ロック拡張子
            .ImText(10).Text = "xls"
            .ImText(10).tag = 0
            '拡張子
            .ImText(11).Text = ModuB.Kind_Get(0)
            .ImText(11).tag = 0
            '
            .ImText(0).Text = frm.ImText(0).Text
            .ImText(1).Text = frm.ImText(1).Text
            .ImText(2).Text = frm.ImText(2).Text
            .ImText(3).Text = frm.ImText(3).Text
            '
            ._ImDate_0.Value = frm._ImDate_0.Value
            '
        End With

    End Function
    ''' <summary>
    ''' Reserves a new ID for tool frm.intTool in t_1010. A lock on t_1000 keyed by the tool number
    ''' is taken first, so two machines do not read the same highest int000 and append the same next
    ''' value. The Finally releases the lock on every path that took it, including the Return
    ''' statements. If the lock fails, the user is told another machine is editing and the function
    ''' ends without a Return, yielding False.
    ''' </summary>
    Public Function U000AddKey(ByRef frm As O000F, ByRef lngUID As Integer) As Boolean
        Dim tl As New Common.Tool
        Dim rs(0) As ADODB.Recordset
        Dim clsR As New ADODB_Processing.Recordset
        Dim strSQL As String

        If tl.Lock(My.Settings.ADODB_ConnectionClass, "t_1000", frm.intTool) Then
            Try
                strSQL = ModuB.SQL_SELECT_FROM("t_1010") _
                         & " WHERE tin000 = " & frm.intTool _
                         & " ORDER BY int000"
                If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenDynamic, Global.ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        ' Rows are ordered by int000, so the last row holds the highest ID: if it
                        ' is 41, lngUID becomes 41 and the new row gets 42. If MoveLast does not
                        ' succeed, lngUID keeps the caller's value and the new ID is that value
                        ' plus one.
                        If clsR.MoveLast(rs(0)) Then
                            '最終行
                            lngUID = rs(0).Fields("int000").Value
                        End If
                        If clsR.AddNew(rs(0)) Then
                            ' The new row records this machine's name in vchlock, alongside zero
                            ' or "xls" defaults for the other columns.
                            rs(0).Fields("vchlock").Value = System.Environment.MachineName
                            rs(0).Fields("tin000").Value = frm.intTool
                            lngUID = lngUID + 1
                            rs(0).Fields("int000").Value = lngUID
                            rs(0).Fields("sin000").Value = 0
                            rs(0).Fields("vch000").Value = "xls"
                            rs(0).Fields("sin001").Value = 0
                            rs(0).Fields("int010").Value = 0
                            rs(0).Fields("sin010").Value = 0
                            ' A failed Update is reported to the user as another session creating
                            ' a row at the same time. The pending row is then cancelled and the
                            ' user is asked to run it again.
                            If clsR.Update(rs(0)) Then
                                Return True
                            Else
                                Call GlobB.Log(1, clsR.Exception, EventLogEntryType.Warning)
                                Beep()
                                MessageBox.Show("他で新規作成中です。再度実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                clsR.CancelUpdate(rs(0))
                                Return False
                            End If
                        Else
                            Call GlobB.Log(2, clsR.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The recordset is closed before the outer Finally releases the table
                        ' lock.
                        clsR.Close(rs(0))
                    End Try
                Else
                    Call GlobB.Log(4, clsR.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Call GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                If tl.UnLock(My.Settings.ADODB_ConnectionClass, "t_1000", frm.intTool) Then
                Else
                    Call GlobB.Log(6, tl.Exception, EventLogEntryType.Warning)
                End If
            End Try
        Else
            Call GlobB.Log(7, tl.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Function
    ''' <summary>
    ''' Stores the spreadsheet for an ID in t_1011, with tin000 set to the tool number plus 30 and
    ''' int000 set to lngUID. Its ima010 column receives the bytes of "&lt;lngUID&gt;-0.xls" from
    ''' the application's folder under the temp path. Example: tool 2 and ID 42 give tin000 32 and
    ''' the file "42-0.xls". frm.strFile is set only after the row is saved.
    ''' </summary>
    Public Function U000Add(ByRef frm As O000F, ByRef lngUID As Integer) As Boolean
        Dim rs(0) As ADODB.Recordset
        Dim clsR As New ADODB_Processing.Recordset
        Dim strSQL As String

        strSQL = ModuB.SQL_SELECT_FROM("t_1011")
        If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenDynamic, Global.ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                If clsR.AddNew(rs(0)) Then
                    rs(0).Fields("tin000").Value = frm.intTool + 30
                    rs(0).Fields("int000").Value = lngUID

                    Dim strFile As String = lngUID.ToString & "-0.xls"
                    Dim stmB As New ADODB.Stream
                    Try
                        stmB.Type = ADODB.StreamTypeEnum.adTypeBinary
                        stmB.Open()
                        ' The file must exist at TEMP\Manufacturer\ProductName. If LoadFromFile
                        ' throws, the Finally below closes the stream, and the outer Catch logs
                        ' the error and returns False.
                        stmB.LoadFromFile(IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
                        rs(0).Fields("ima010").Value = stmB.Read()
                    Finally
                        If stmB.State = ADODB.ObjectStateEnum.adStateOpen Then stmB.Close()
                        stmB = Nothing
                    End Try

                    If clsR.Update(rs(0)) Then
                        frm.strFile = strFile
                    Else
                        Call GlobB.Log(1, clsR.Exception, EventLogEntryType.Warning)
                        clsR.CancelUpdate(rs(0))
                        Return False
                    End If
                Else
                    Call GlobB.Log(2, clsR.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                clsR.Close(rs(0))
            End Try
        Else
            Call GlobB.Log(4, clsR.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Copies the t_1010 row with tin000 0 and int000 lngUID into a new row. tin000 becomes
    ''' frm.intTool plus bytToID, int000 becomes frm.lngUID, int010 keeps the source ID lngUID, and
    ''' every other column is copied as is. Only the first matching source row is copied; if none
    ''' matches, False is returned and nothing is added.
    ''' </summary>
    Public Function U000UpdKey(ByRef frm As O000F, ByRef lngUID As Integer, ByRef bytToID As Byte) As Boolean
        Dim rs(1) As ADODB.Recordset
        Dim clsR As New ADODB_Processing.Recordset
        Dim strSQL As String

        '自分のレコードを取得
        strSQL = ModuB.SQL_SELECT_FROM("t_1010")
        ' This unfiltered writable recordset serves only as the target for AddNew; the row to copy
        ' comes from the separate read-only query below.
        If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenDynamic, Global.ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                strSQL = ModuB.SQL_SELECT_FROM("t_1010") _
                         & " WHERE tin000 = 0" _
                         & " AND int000 = " & lngUID
                If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If rs(1).BOF Or rs(1).EOF Then
                            Call GlobB.Log(3, "BOF or EOF", EventLogEntryType.Warning)
                            Return False
                        End If
                        If clsR.AddNew(rs(0)) Then
                            Dim fldI As ADODB.Field
                            ' Copying by field name works because source and target are the same
                            ' table, so each column exists on both sides.
                            For Each fldI In rs(1).Fields
                                rs(0).Fields(fldI.Name).Value = rs(1).Fields(fldI.Name).Value
                            Next fldI
                            'キーをセット
                            rs(0).Fields("tin000").Value = frm.intTool + bytToID
                            rs(0).Fields("int000").Value = frm.lngUID
                            rs(0).Fields("int010").Value = lngUID
                            If clsR.Update(rs(0)) Then
                            Else
                                Call GlobB.Log(1, clsR.Exception, EventLogEntryType.Warning)
                                clsR.CancelUpdate(rs(0))
                                Return False
                            End If
                        Else
                            Call GlobB.Log(2, clsR.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Call GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        clsR.Close(rs(1))
                    End Try
                Else
                    Call GlobB.Log(5, clsR.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Call GlobB.Log(6, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                clsR.Close(rs(0))
            End Try
        Else
            Call GlobB.Log(7, clsR.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Duplicates a record's t_1011 row and its t_1012 and t_1013 rows from key (bytF00 +
    ''' bytFromID, lngF00) to key (bytT00 + bytToID, lngT00). All columns are copied and then the
    ''' two key columns are overwritten. The source spreadsheet is also written to the temp folder
    ''' as "&lt;lngT00&gt;-0.xls", and that name is kept in frm.strFile. Each table has its own
    ''' open/copy/close cycle and no transaction is opened here, so after a failure part way the
    ''' rows already written stay in place.
    ''' </summary>
    Public Function U000Upd(ByRef frm As O000F _
                          , ByRef bytF00 As Byte, ByRef lngF00 As Integer _
                          , ByRef bytT00 As Byte, ByRef lngT00 As Integer _
                          , ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        Dim rs(1) As ADODB.Recordset
        Dim clsR As New ADODB_Processing.Recordset
        Dim strSQL As String

        strSQL = ModuB.SQL_SELECT_FROM("t_1011")
        If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenDynamic, Global.ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' Because + binds tighter than &, the two Byte values are summed before being
                ' appended; bytF00 30 and bytFromID 2 give "tin000 = 32". With default overflow
                ' checking, a sum above 255 raises an OverflowException, which the Catch below
                ' logs.
                strSQL = ModuB.SQL_SELECT_FROM("t_1011") _
                         & " WHERE tin000 = " & bytF00 + bytFromID _
                         & " AND int000 = " & lngF00
                If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' When the source has no t_1011 row, nothing is added and no file is
                        ' written, yet the method still goes on to copy t_1012 and t_1013.
                        If Not rs(1).BOF And Not rs(1).EOF Then
                            If clsR.AddNew(rs(0)) Then
                                Dim fldI As ADODB.Field
                                For Each fldI In rs(1).Fields
                                    rs(0).Fields(fldI.Name).Value = rs(1).Fields(fldI.Name).Value
                                Next fldI
                                'キーをセット
                                rs(0).Fields("tin000").Value = bytT00 + bytToID
                                rs(0).Fields("int000").Value = lngT00
                                If clsR.Update(rs(0)) Then
                                    Dim strFile As String = lngT00.ToString & "-0.xls"
                                    '
                                    Dim stmB As New ADODB.Stream
                                    Try
                                        stmB.Type = ADODB.StreamTypeEnum.adTypeBinary
                                        stmB.Open()
                                        stmB.Write(rs(1).Fields("ima010").Value)
                                        ' adSaveCreateOverWrite replaces any earlier file of the
                                        ' same name, so the temp copy matches the row just
                                        ' duplicated.
                                        stmB.SaveToFile(IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                    Finally
                                        If stmB.State = ADODB.ObjectStateEnum.adStateOpen Then stmB.Close()
                                        stmB = Nothing
                                    End Try
                                    frm.strFile = strFile
                                Else
                                    Call GlobB.Log(1, clsR.Exception, EventLogEntryType.Warning)
                                    clsR.CancelUpdate(rs(0))
                                    Return False
                                End If
                            Else
                                Call GlobB.Log(2, clsR.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                        Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        clsR.Close(rs(1))
                    End Try
                Else
                    Call GlobB.Log(4, clsR.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Call GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                clsR.Close(rs(0))
            End Try
        Else
            Call GlobB.Log(6, clsR.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' int001 is declared outside the loop, so while t_1013 is processed it still holds the
        ' last value read from t_1012.
        Dim int001 As Integer
        For c As Short = 1012 To 1013
            '更新
            strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(c, "0000"))
            If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenDynamic, Global.ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(c, "0000")) _
                             & " WHERE tin000 = " & bytF00 + bytFromID _
                             & " AND int000 = " & lngF00 _
                             & " ORDER BY int001"

                    If clsR.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            ' Source rows are read in ascending int001, so after the loop int001
                            ' holds the last row's value. For example, rows with int001 1, 2 and 3
                            ' leave 3, which is then stored in t_1012_int001_Count.
                            If clsR.MoveFirst(rs(1)) Then
                                Do Until rs(1).EOF
                                    If clsR.AddNew(rs(0)) Then
                                        Dim fldI As ADODB.Field
                                        For Each fldI In rs(1).Fields
                                            rs(0).Fields(fldI.Name).Value = rs(1).Fields(fldI.Name).Value
                                        Next fldI
                                        'キーをセット
                                        rs(0).Fields("tin000").Value = bytT00 + bytToID
                                        rs(0).Fields("int000").Value = lngT00
                                        '更新
                                        int001 = rs(1).Fields("int001").Value
                                        If clsR.Update(rs(0)) Then
                                        Else
                                            Call GlobB.Log(7, clsR.Exception, EventLogEntryType.Warning)
                                            clsR.CancelUpdate(rs(0))
                                            Return False
                                        End If
                                    Else
                                        Call GlobB.Log(8, clsR.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    ' MoveNext must follow each copied row, otherwise the loop
                                    ' never reaches EOF.
                                    rs(1).MoveNext()
                                Loop
                            End If
                            ' Only the 1012 case stores the value, and a table with no source rows
                            ' leaves int001 unchanged.
                            If int001 > 0 Then
                                Select Case c
                                    Case 1012
                                        frm.t_1012_int001_Count = int001
                                    Case 1013
                                End Select
                            End If

                        Catch ex As Exception
                            Call GlobB.Log(9, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            clsR.Close(rs(1))
                        End Try
                    Else
                        Call GlobB.Log(10, clsR.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call GlobB.Log(11, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    clsR.Close(rs(0))
                End Try
            Else
                Call GlobB.Log(12, clsR.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next c
        Return True
    End Function
End Module
