' Sets up and shows per-tool settings for a form, keyed by the form's tool number plus an offset
' and by its lngUID. E000PatSet looks for existing t_0010 rows. If there are none, it takes a
' candidate from t_1020, either directly or through an H000F chooser, and hands it to E000Pat with
' mode 10. E000Dsp reads the matching t_0020 row and applies the form's caption, print settings,
' selected tab and path. Each recordset is opened through clsADO and closed in a Finally block.
' Failures are logged with distinct codes.
Partial Module E000B
    Public Function E000PatSet(ByRef frm As E000F, ByRef intMode As Short, ByRef bytToID As Byte) As Boolean
        Dim clsADO As New ADODB_Processing.Recordset
        Dim rs(1) As ADODB.Recordset : Dim intTool As Short = frm.intTool : Dim strSQL As String
        Dim intUID As Integer : Dim H000frm As H000F
        ' The key adds the offset to the tool number, so intTool 3 with bytToID 1 queries tin000 =
        ' 4. Rows come back ordered by int001.
        strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & (intTool + bytToID) & " AND int000 = " & frm.lngUID & " ORDER BY int001"
        If Not clsADO.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Log(6, clsADO.Exception, System.Diagnostics.EventLogEntryType.Warning) : Return False
        Else
            Try
                ' When matching rows already exist, nothing further happens and the function
                ' returns True.
                If rs(0).BOF = False And rs(0).EOF = False Then
                Else
                    ' Candidates are looked up under the plain tool number, without the offset.
                    ' They must have sin010 = -1, and tin001 must be null or anything other than
                    ' 2.
                    strSQL = "SELECT int000 FROM t_1020 WHERE tin000 = " & intTool & " AND sin010 = " & -1 & " AND (tin001 Is Null OR tin001 <> 2) ORDER BY int000"
                    If Not clsADO.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Log(4, clsADO.Exception, System.Diagnostics.EventLogEntryType.Warning) : Return False
                    Else
                        Try
                            ' If MoveFirst fails, there are no candidates and control goes to the
                            ' chooser in the Else branch.
                            If clsADO.MoveFirst(rs(1)) Then
                                ' The first value is kept, then the cursor steps forward to test
                                ' whether a second candidate exists.
                                intUID = CInt(rs(1).Fields("int000").Value) : rs(1).MoveNext()
                                ' Two or more candidates make the user pick through H000F. Exactly
                                ' one is passed straight to E000Pat.
                                If Not rs(1).EOF Then
                                    H000frm = New H000F
                                    H000Sho(H000frm, 0, intTool, -1, -1)
                                    Try
                                        ' A cancelled or empty choice skips E000Pat, and the
                                        ' function still returns True.
                                        If H000frm.intCancel = 0 AndAlso Len(H000frm.int000(0)) > 0 Then
                                            If Not E000Pat(frm, intMode, 10, H000frm.int000(0)) Then Return False
                                        End If
                                    Catch ex As Exception : Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error) : Return False
                                    Finally : H000frm = Nothing
                                    End Try
                                Else
                                    ' A False result from E000Pat is passed up to the caller as
                                    ' False.
                                    If Not E000Pat(frm, intMode, 10, intUID) Then Return False
                                End If
                            Else
                                ' Zero candidates also open the chooser, so the user can still
                                ' supply a value.
                                H000frm = New H000F
                                H000Sho(H000frm, 0, intTool, -1, -1)
                                Try
                                    If H000frm.intCancel = 0 AndAlso Len(H000frm.int000(0)) > 0 Then
                                        If Not E000Pat(frm, intMode, 10, H000frm.int000(0)) Then Return False
                                    End If
                                Catch ex As Exception : Log(2, ex.Message, System.Diagnostics.EventLogEntryType.Error) : Return False
                                Finally : H000frm = Nothing
                                End Try
                            End If
                        Catch ex As Exception : Log(3, ex.Message, System.Diagnostics.EventLogEntryType.Error) : Return False
                        Finally : clsADO.Close(rs(1))
                        End Try
                    End If
                End If
            Catch ex As Exception : Log(5, ex.Message, System.Diagnostics.EventLogEntryType.Error) : Return False
            Finally : clsADO.Close(rs(0))
            End Try
        End If : Return True
    End Function
    ''' <summary>
    ''' Because frm is late-bound, its members resolve at run time, and a form lacking any of them
    ''' fails inside the Try and is only logged. Nothing is returned, so callers cannot detect a
    ''' failure.
    ''' </summary>
    Public Sub E000Dsp(ByRef frm As Object, ByRef bytToID As Byte)
        Dim clsADO As New ADODB_Processing.Recordset : Dim rs(2) As ADODB.Recordset : Dim strDef As String : Dim strSQL As String
        strSQL = SQL_SELECT_FROM("t_0020") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID
        If Not clsADO.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Log(5, clsADO.Exception, System.Diagnostics.EventLogEntryType.Warning)
        Else
            Try
                If rs(0).BOF = False And rs(0).EOF = False Then
                    ' The registry value gives the int001 key for the caption lookup. A "-" or a
                    ' non-numeric value is cleared, which skips the caption lookup entirely.
                    strDef = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id & "\list", "vch010", Nothing)
                    If strDef = "-" Then strDef = ""
                    If Not IsNumeric(strDef) Then strDef = ""
                    ' Len converts to Boolean here, so any non-empty numeric string enters the
                    ' block.
                    If Len(strDef) Then
                        strSQL = SQL_SELECT_FROM("t_0036") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND tin001 = 0 AND int001 = " & strDef
                        If Not clsADO.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Log(3, clsADO.Exception, System.Diagnostics.EventLogEntryType.Warning)
                        Else
                            Try
                                ' The caption comes first from the offset tool number. An empty
                                ' result falls back to the base tool number below.
                                If rs(1).EOF = False And rs(1).BOF = False Then
                                    frm.Text = rs(1).Fields("vch010").Value
                                Else
                                    strSQL = SQL_SELECT_FROM("t_0036") & " WHERE tin000 = " & frm.intTool & " AND int000 = " & frm.lngUID & " AND tin001 = 0 AND int001 = " & strDef
                                    ' A failed open on this fallback query is not logged and
                                    ' leaves the caption unchanged.
                                    If clsADO.Open(My.Settings.ADODB_ConnectionClass, rs(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                        Try
                                            If rs(2).EOF = False And rs(2).BOF = False Then frm.Text = rs(2).Fields("vch010").Value
                                        Catch ex As Exception
                                            Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                                        Finally
                                            clsADO.Close(rs(2))
                                        End Try
                                    End If
                                End If
                            Catch ex As Exception
                                Log(2, ex.Message, System.Diagnostics.EventLogEntryType.Error)
                            Finally
                                clsADO.Close(rs(1))
                            End Try
                        End If
                    End If
                    ' These settings come from the t_0020 row whether or not a caption was found.
                    frm.PrintOut = rs(0).Fields("sin000").Value
                    frm.PrintMode = rs(0).Fields("sin001").Value
                    If Not IsDBNull(rs(0).Fields("sin002").Value) Then
                        ' The first tab whose Tag equals sin002 is selected. With no match, the
                        ' current selection stays as it is.
                        For intFor As Object = 0 To frm.VSIT(0).TabPages.Count - 1
                            If frm.VSIT(0).TabPages(intFor).Tag = rs(0).Fields("sin002").Value Then frm.VSIT(0).SelectTab(intFor) : Exit For
                        Next
                    End If
                    ' Forms named T500F keep their own strPath. For other forms, a null tex011
                    ' also leaves strPath as it was.
                    If frm.Name <> "T500F" Then
                        If Not IsDBNull(rs(0).Fields("tex011").Value) Then
                            frm.strPath = rs(0).Fields("tex011").Value
                        End If
                    End If
                End If
            Catch ex As Exception : Log(4, ex.Message, System.Diagnostics.EventLogEntryType.Error)
            Finally : clsADO.Close(rs(0))
            End Try
        End If
    End Sub
End Module
