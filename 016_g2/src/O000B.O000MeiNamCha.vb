' Renames one item by finding a single row for the key in a table chosen from the calling form's
' name and writing the new text into its vch010 column. After a successful save, it copies the
' text onto the matching label in the form's TabControl2 and flags the form as changed. The
' late-bound form object supplies the filter values and the temporary item list. The function
' returns True when the key is rejected, the row is missing, or the open, update or any other step
' fails.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module O000B

    '----------------------------------------------------------------------
    '名前変更
    '----------------------------------------------------------------------
    Public Function O000MeiNamCha(ByRef frm As Object, ByRef strKey As String, ByRef strTxt As String) As Boolean


        Dim db As New ADODB_Processing.Recordset
        Dim rs(0) As ADODB.Recordset
        Dim strSQL As String = ""
        Dim intMit As Short = 0
        Dim InI As Short
        Dim intTab As Short
        Dim intLen As Integer

        ' A non-numeric key is refused before any SQL is built, because strKey is concatenated
        ' into the WHERE clause as a bare number.
        If Not IsNumeric(strKey) Then
            Log(4, "Invalid key", EventLogEntryType.Warning)
            Return True
        End If

        ' The form name picks the table and its key columns, and intMit records which int column
        ' holds the item's index.
        Select Case frm.Name 'B:Bin,P:Print,J000F:細帳

            Case "J000F"
                strSQL = ModuB.SQL_SELECT_FROM("t_0012") _
                                  & " WHERE tin000 = " & frm.intTool + 30 _
                                  & " AND int000 = " & frm.lngUID _
                                  & " AND int001 = " & frm.lngMID _
                                  & " AND int002 = " & strKey

                ' With intMit 1, the index is later read from int002, the same column matched
                ' against strKey.
                intMit = 1

            Case "O000F"

                strSQL = ModuB.SQL_SELECT_FROM("t_1012") _
                                  & " WHERE tin000 = " & frm.intTool + 30 _
                                  & " AND int000 = " & frm.lngUID _
                                  & " AND int001 = " & strKey

                ' With intMit 0, the index is read from int001.
                intMit = 0
            Case Else


        End Select

        '通常実行－レコードセット作成
        If db.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

            Try
                ' The row must exist, so BOF and EOF must both be False.
                If rs(0).BOF = False And rs(0).EOF = False Then

                    ' Lenstr receives vch010's DefinedSize and reports back through intLen.
                    strTxt = Lenstr(strTxt, rs(0).Fields("vch010").DefinedSize, intLen, -1, "項目名")

                    ' The name is written and saved only when intLen comes back as zero. Otherwise
                    ' nothing changes and the function returns False.
                    If intLen = 0 Then
                        If strTxt <> vbNullString Then
                            rs(0).Fields("vch010").Value = strTxt
                        Else
                            rs(0).Fields("vch010").Value = ""
                        End If

                        ' For example, with J000F and key 7, VB6.Format(2, "000") gives "int002",
                        ' so InI is 8 and the label updated is "newLabel8".
                        InI = rs(0).Fields("int" & VB6.Format(intMit + 1, "000")).Value + 1

                        If db.Update(rs(0)) = True Then
                            'テンポラリーにも名前セット

                            For Each eTmp As ModuB.TmpItem_Parameter In frm.TmpItemArray()
                                With eTmp
                                    ' Only the first temporary item whose intInd equals InI is
                                    ' used, and its intTab selects the tab page.
                                    If eTmp.intInd = InI Then
                                        intTab = eTmp.intTab
                                        CType(frm.TabControl2.TabPages(intTab).Controls("newLabel" & InI.ToString), System.Windows.Forms.Label).Text = strTxt
                                        Exit For
                                    End If
                                End With
                            Next eTmp

                            ' The form is flagged as changed only after the update succeeds.
                            frm.intChange = True
                        Else
                            Log(1, db.Exception, EventLogEntryType.Warning)
                            ' Cancelling discards the pending field edit before the Finally block
                            ' closes the recordset.
                            db.CancelUpdate(rs(0))
                            Return True
                        End If
                    End If
                Else
                    Log(2, "BOF or EOF", EventLogEntryType.Warning)
                    Return True
                End If

            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                Return True
            Finally
                '終了処理
                db.Close(rs(0))
            End Try

        Else
            Log(4, db.Exception, EventLogEntryType.Warning)
            Return True
        End If
        ' This is reached after a successful save, or when intLen was nonzero.
        Return False
    End Function


End Module
