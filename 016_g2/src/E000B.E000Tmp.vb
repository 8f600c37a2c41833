' Moves per-user records between the database and files for the E000F form. Each routine keys its
' rows by a tool number (frm.intTool plus an offset), the user id frm.lngUID and a record id.
' E000Submit writes the binary column ima010 of a tool+10 t_0011 row to a file; if that row is
' missing, it first copies it from the row under the plain tool number. E000Tmp loads temp.xls
' from the application temp folder into that tool+10 row, sets sin001 to -2 on the matching t_0010
' row, and deletes the matching t_0012 and t_0013 rows. E000LVCCha rewrites the t_0012 rows
' holding the column widths and order of a tab's two list views, and stores the tab's splitter
' position. Every routine builds its SQL by concatenation, logs failures through Log with a
' numeric code per routine, and closes each recordset it opened in a Finally block.
Partial Module E000B
    ''' <summary>
    ''' Works on the tool+10 rows of record lngMID in four steps: it flags the t_0010 row, stores
    ''' the temp workbook in the t_0011 row, then deletes the t_0012 and t_0013 rows. A missing
    ''' t_0010 or t_0011 row is skipped rather than treated as an error. The first query or update
    ''' that fails stops the method with False, and the steps already done stay in place.
    ''' </summary>
    Public Function E000Tmp(ByVal frm As E000F, ByRef lngMID As Integer) As Boolean
        Dim cmdData As New ADODB_Processing.Command
        Dim rsData As New ADODB_Processing.Recordset
        ' The array has two slots so a method can hold two recordsets at once; this method uses
        ' only slot 1 and reopens it for each query.
        Dim rsArray() As ADODB.Recordset = {Nothing, Nothing}
        Dim strSQL As String

        'search for data
        strSQL = SQL_SELECT_FROM("t_0010") & " " & _
            "WHERE tin000 = " & frm.intTool + 10 & " " & _
            "AND int000 = " & frm.lngUID & " " & _
            "AND int001 = " & lngMID

        ' The WHERE clause above adds 10 as a number before joining the text, since + binds
        ' tighter than &. With intTool 3 the clause reads tin000 = 13, the same key E000Submit
        ' gives its copied row.
        If rsData.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                ' Only the current (first) row is changed, so any other rows matching the keys are
                ' left alone; when nothing matches, the update is skipped.
                If rsArray(1).BOF = False And rsArray(1).EOF = False Then
                    rsArray(1).Fields("sin001").Value = -2
                    If rsData.Update(rsArray(1)) = False Then
                        Log(1, rsData.Exception, EventLogEntryType.Warning)

                        ' Drops the unsaved sin001 change before the Finally block closes the
                        ' recordset.
                        rsData.CancelUpdate(rsArray(1))

                        E000Tmp = False
                        Exit Function
                    End If
                End If
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)

                E000Tmp = False
                Exit Function
            Finally
                ' Runs on every exit from the Try, including the Exit Function paths, so the
                ' recordset is closed before the method returns.
                rsData.Close(rsArray(1))
            End Try

        Else
            'database query failed
            Log(3, rsData.Exception, EventLogEntryType.Warning)

            E000Tmp = False
            Exit Function
        End If


        'search for data
        strSQL = SQL_SELECT_FROM("t_0011") & " " & _
            "WHERE tin000 = " & frm.intTool + 10 & " " & _
            "AND int000 = " & frm.lngUID & " " & _
            "AND int001 = " & lngMID

        If rsData.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rsArray(1).BOF = False And rsArray(1).EOF = False Then
                    Dim stmFile As ADODB.Stream
                    stmFile = New ADODB.Stream
                    stmFile.Type = ADODB.StreamTypeEnum.adTypeBinary
                    stmFile.Open()
                    Try
                    ' The file path is the user temp folder plus Manufacturer and the product
                    ' name, as in <temp>\<Manufacturer>\<ProductName>\temp.xls. A missing file
                    ' throws here and is logged as code 5.
                    stmFile.LoadFromFile(System.IO.Path.GetTempPath & _
                                Manufacturer & "\" & _
                                My.Application.Info.ProductName & "\" & _
                                "temp.xls")
                    ' Read with no count returns the rest of the stream, so the whole file becomes
                    ' the ima010 value.
                    rsArray(1).Fields("ima010").Value = stmFile.Read
                    Finally
                        ' The stream is closed in Finally so a failed load or read still closes
                        ' it; the exception then reaches the outer Catch.
                        stmFile.Close()
                    End Try
                    stmFile = Nothing

                    If rsData.Update(rsArray(1)) = False Then
                        Log(4, rsData.Exception, EventLogEntryType.Warning)

                        rsData.CancelUpdate(rsArray(1))

                        E000Tmp = False
                        Exit Function
                    End If
                End If
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)

                E000Tmp = False
                Exit Function
            Finally
                rsData.Close(rsArray(1))
            End Try

        Else
            'database query failed
            Log(6, rsData.Exception, EventLogEntryType.Warning)

            E000Tmp = False
            Exit Function
        End If

        'clear elements
        strSQL = "DELETE FROM t_0012 WHERE tin000 = " & frm.intTool + 10 & _
            " AND int000 = " & frm.lngUID & _
            " AND int001 = " & lngMID
        cmdData.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmdData.CommandText = strSQL
        ' The rows deleted here use exactly the same keys as the rows updated above.
        If cmdData.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
            'database command failed
            Log(7, cmdData.Exception, EventLogEntryType.Warning)

            ' A failed delete is logged, yet the method still returns True, and the t_0013 delete
            ' is not attempted.
            E000Tmp = True
            Exit Function
        End If

        'clear elements
        strSQL = "DELETE FROM t_0013 WHERE tin000 = " & frm.intTool + 10 & _
            " AND int000 = " & frm.lngUID & _
            " AND int001 = " & lngMID
        cmdData.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmdData.CommandText = strSQL
        If cmdData.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
            'database command failed
            Log(8, cmdData.Exception, EventLogEntryType.Warning)

            E000Tmp = True
            Exit Function
        End If


        E000Tmp = True
    End Function
    ''' <summary>
    ''' Finds the t_0010 row that matches tool + bytToID, the user, sin002 = -1 and the selected
    ''' tab's Tag in sin020. For that row it saves the column layout of the tab's two list views
    ''' into t_0012 and the tab's splitter position into t_0010. The old t_0012 rows for the row's
    ''' int001 are deleted first, then one new row is added per column. When no t_0010 row matches,
    ''' nothing is saved and the method returns True.
    ''' </summary>
    Public Function E000LVCCha(ByRef frm As E000F, ByRef bytToID As Byte) As Boolean
        Dim cmdData As New ADODB_Processing.Command
        Dim rsData As New ADODB_Processing.Recordset
        Dim intTab As Short
        Dim rsArray() As ADODB.Recordset = {Nothing, Nothing}
        Dim strSQL As String
        Dim lngID, intView As Integer
        Dim spcTab As SplitContainer
        Dim lvwView As ListView
        Dim colHeader As ColumnHeader


        lvwView = Nothing

        ' The selected index of VSIT(0) picks the TabControl1 page, its Tag and the names of its
        ' controls, so both controls must keep their pages in the same order.
        intTab = frm.VSIT(0).SelectedIndex

        'read properties of main table
        strSQL = SQL_SELECT_FROM("t_0010") & " " & _
            "WHERE tin000 = " & frm.intTool + bytToID & " " & _
            "AND int000 = " & frm.lngUID & " " & _
            "AND sin002 = -1 " & _
            "AND sin020 = " & frm.TabControl1.TabPages(intTab).Tag
        ' rsArray(0) stays open through the whole save because its int010 field is updated at the
        ' end.
        If rsData.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rsArray(0).BOF = False And rsArray(0).EOF = False Then
                    ' The int001 of the matched row becomes the key of the t_0012 rows that are
                    ' deleted and re-added below.
                    lngID = rsArray(0).Fields("int001").Value

                    ' Controls are found by name with the tab index appended, so tab 2 uses
                    ' SplitContainer2, GistView2 and ListView2. If a name is not found, the lookup
                    ' yields Nothing and the first member access in the loop throws, which is
                    ' logged as code 4.
                    spcTab = frm.TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString)

                    'clear elements
                    cmdData.CommandType = ADODB.CommandTypeEnum.adCmdText
                    ' The old layout rows are deleted before the new ones are written, so after a
                    ' full pass there is exactly one row per current column.
                    cmdData.CommandText = "DELETE FROM t_0012 WHERE tin000 = " & frm.intTool + bytToID & _
                                    " AND int000 = " & frm.lngUID & _
                                    " AND int001 = " & lngID
                    If cmdData.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                        'database command failed
                        Log(1, cmdData.Exception, EventLogEntryType.Warning)

                        E000LVCCha = False
                        Exit Function
                    End If

                    ' There is no WHERE clause because this recordset is opened only so AddNew can
                    ' append rows through it.
                    strSQL = SQL_SELECT_FROM("t_0012")
                    If rsData.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                        Try
                            'loop for both list views
                            For intView = 0 To 1
                                Select Case intView
                                    Case 0
                                        lvwView = spcTab.Panel1.Controls("GistView" & intTab.ToString)
                                    Case 1
                                        lvwView = spcTab.Panel2.Controls("ListView" & intTab.ToString)
                                End Select

                                'save listview data
                                For Each colHeader In lvwView.Columns
                                    If rsData.AddNew(rsArray(1)) Then
                                        rsArray(1).Fields("tin000").Value = frm.intTool + bytToID
                                        rsArray(1).Fields("int000").Value = frm.lngUID
                                        rsArray(1).Fields("int001").Value = lngID
                                        Select Case intView
                                            Case 0
                                                ' Offsets the first view's column indexes by 1000 so
                                                ' both views share one int002 range. For example,
                                                ' column 2 of GistView is stored as 1002 and column
                                                ' 2 of ListView as 2.
                                                rsArray(1).Fields("int002").Value = colHeader.Index + 1000
                                            Case 1
                                                rsArray(1).Fields("int002").Value = colHeader.Index
                                        End Select

                                        rsArray(1).Fields("int005").Value = DBNull.Value

                                        rsArray(1).Fields("sin000").Value = 0
                                        rsArray(1).Fields("tin010").Value = 0
                                        rsArray(1).Fields("int010").Value = 0
                                        rsArray(1).Fields("int011").Value = 0
                                        rsArray(1).Fields("int012").Value = 0
                                        rsArray(1).Fields("int013").Value = 0
                                        rsArray(1).Fields("vch010").Value = ""
                                        rsArray(1).Fields("sin010").Value = 0
                                        rsArray(1).Fields("sin011").Value = 0
                                        rsArray(1).Fields("tin020").Value = 0
                                        ' Only the width and the display position carry the
                                        ' layout; every other field gets a fixed zero, empty or
                                        ' null value.
                                        rsArray(1).Fields("sin020").Value = colHeader.Width
                                        rsArray(1).Fields("sin021").Value = colHeader.DisplayIndex
                                        rsArray(1).Fields("vch022").Value = ""
                                        rsArray(1).Fields("sin023").Value = 0
                                        rsArray(1).Fields("int020").Value = 0
                                        rsArray(1).Fields("int021").Value = 0
                                        rsArray(1).Fields("int022").Value = 0
                                        rsArray(1).Fields("int023").Value = 0

                                        ' Each column row is saved as soon as it is filled; a
                                        ' failure stops both loops, and the remaining columns are
                                        ' not written.
                                        If rsData.Update(rsArray(1)) = False Then
                                            Log(2, rsData.Exception, EventLogEntryType.Warning)

                                            rsData.CancelUpdate(rsArray(1))

                                            E000LVCCha = False
                                            Exit Function

                                        End If
                                    Else
                                        Log(3, rsData.Exception, EventLogEntryType.Warning)

                                        E000LVCCha = False
                                        Exit Function
                                    End If
                                Next
                            Next

                        Catch tmpEx As Exception
                            Log(4, tmpEx.Message, EventLogEntryType.Error)

                            E000LVCCha = False
                            Exit Function
                        Finally
                            rsData.Close(rsArray(1))
                        End Try

                    Else
                        'database query failed
                        Log(5, rsData.Exception, EventLogEntryType.Warning)

                        E000LVCCha = False
                        Exit Function
                    End If

                    ' The splitter distance is stored only while Panel1 is shown; with Panel1
                    ' collapsed, the previously saved int010 is kept.
                    If spcTab.Panel1Collapsed = False Then
                        rsArray(0).Fields("int010").Value = spcTab.SplitterDistance
                        If rsData.Update(rsArray(0)) = False Then
                            Log(6, rsData.Exception, EventLogEntryType.Warning)

                            rsData.CancelUpdate(rsArray(0))

                            E000LVCCha = False
                            Exit Function
                        End If
                    End If

                End If

            Catch ex As Exception
                Log(7, ex.Message, EventLogEntryType.Error)

                E000LVCCha = False
                Exit Function
            Finally
                rsData.Close(rsArray(0))
            End Try

        Else
            'database query failed
            Log(8, rsData.Exception, EventLogEntryType.Warning)

            E000LVCCha = False
            Exit Function
        End If

        E000LVCCha = True
    End Function
    ''' <summary>
    ''' Writes the binary ima010 of the tool+10 t_0011 row for lngMID to strPath\strFile. If that
    ''' row is missing, it copies the row stored under the plain tool number into a new tool+10 row,
    ''' writes the file from the source row, then saves the copy. Because frm is typed Object,
    ''' intTool and lngUID are resolved at run time.
    ''' </summary>
    Public Function E000Submit(ByVal frm As Object, ByRef lngMID As Integer, ByRef strPath As String, ByRef strFile As String) As Boolean
        Dim cmdData As New ADODB_Processing.Command
        Dim rsData As New ADODB_Processing.Recordset
        Dim rsArray() As ADODB.Recordset = {Nothing, Nothing}
        Dim strSQL As String

        'delete file before select
        If System.IO.File.Exists(strPath & "\" & strFile) = True Then
            Dim fatFile As System.IO.FileAttributes
            fatFile = System.IO.File.GetAttributes(strPath & "\" & strFile)
            ' Masks out only the ReadOnly bit and keeps every other attribute.
            fatFile = fatFile And (Not System.IO.FileAttributes.ReadOnly)
            System.IO.File.SetAttributes(strPath & "\" & strFile, fatFile)
            System.IO.File.Delete(strPath & "\" & strFile)
        End If

        'search for data
        strSQL = SQL_SELECT_FROM("t_0011") & " " & _
            "WHERE tin000 = " & frm.intTool + 10 & " " & _
            "AND int000 = " & frm.lngUID & " " & _
            "AND int001 = " & lngMID
        If rsData.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rsArray(0).BOF = False And rsArray(0).EOF = False Then
                    Dim stmFile As ADODB.Stream
                    stmFile = New ADODB.Stream
                    stmFile.Type = ADODB.StreamTypeEnum.adTypeBinary
                    stmFile.Open()

                    ' Write puts the whole blob into the empty binary stream, and
                    ' adSaveCreateOverWrite replaces any file with the same name.
                    stmFile.Write(rsArray(0).Fields("ima010").Value)
                    stmFile.SaveToFile(strPath & "\" & strFile, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)

                    stmFile.Close()
                    stmFile = Nothing
                Else
                    ' The fallback looks up the row under frm.intTool without the +10 offset.
                    strSQL = SQL_SELECT_FROM("t_0011") & " " & _
                        "WHERE tin000 = " & frm.intTool & " " & _
                        "AND int000 = " & frm.lngUID & " " & _
                        "AND int001 = " & lngMID
                    ' Opened forward-only and read-only because the source row is only read; the
                    ' new row goes into rsArray(0), the empty dynamic recordset from the first
                    ' query.
                    If rsData.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rsArray(1).BOF = False And rsArray(1).EOF = False Then
                                ' AddNew on the empty result of the first query makes the new row
                                ' a t_0011 row.
                                If rsData.AddNew(rsArray(0)) = True Then
                                    Dim tmpField As Object
                                    ' Every field is copied by name, the blob included, and then
                                    ' tin000 is overwritten so the copy carries tool+10. With
                                    ' intTool 3, the row with tin000 3 is copied as tin000 13.
                                    For Each tmpField In rsArray(1).Fields
                                        rsArray(0).Fields(tmpField.Name).Value = rsArray(1).Fields(tmpField.Name).Value
                                    Next
                                    rsArray(0).Fields("tin000").Value = frm.intTool + 10

                                    Dim stmFile As ADODB.Stream
                                    stmFile = New ADODB.Stream
                                    stmFile.Type = ADODB.StreamTypeEnum.adTypeBinary
                                    stmFile.Open()

                                    stmFile.Write(rsArray(1).Fields("ima010").Value)
                                    ' The file is written before Update, so it exists even if
                                    ' saving the copied row then fails.
                                    stmFile.SaveToFile(strPath & "\" & strFile, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)

                                    stmFile.Close()
                                    stmFile = Nothing

                                    If rsData.Update(rsArray(0)) = False Then
                                        Log(1, rsData.Exception, EventLogEntryType.Warning)

                                        rsData.CancelUpdate(rsArray(0))

                                        E000Submit = False
                                        Exit Function
                                    End If
                                Else
                                    'database record could not be added
                                    Log(2, rsData.Exception, EventLogEntryType.Warning)

                                    E000Submit = False
                                    Exit Function
                                End If

                            Else
                                'database record does not exists

                                Log(3, "", EventLogEntryType.Warning)

                                ' No row exists under either tool number, so the failure is logged
                                ' with an empty message and the method returns False.
                                E000Submit = False
                                Exit Function
                            End If

                        Catch ex As Exception
                            Log(4, ex.Message, EventLogEntryType.Error)

                            E000Submit = False
                            Exit Function
                        Finally
                            rsData.Close(rsArray(1))
                        End Try

                    Else
                        'database query failed
                        Log(5, rsData.Exception, EventLogEntryType.Warning)

                        E000Submit = False
                        Exit Function
                    End If
                End If

            Catch ex As Exception
                Log(6, ex.Message, EventLogEntryType.Error)

                E000Submit = False
                Exit Function
            Finally
                ' Closes rsArray(0) on every path; on the fallback path the inner Finally has
                ' already closed rsArray(1).
                rsData.Close(rsArray(0))
            End Try

        Else
            'database query failed
            Log(7, rsData.Exception, EventLogEntryType.Warning)

            E000Submit = False
            Exit Function
        End If


        E000Submit = True
    End Function
End Module
