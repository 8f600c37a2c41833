' Renames a template row of t_0010 for the form's tool and user, and can pass the new name on to
' that template's group. The steps run in a fixed order: read group data through E000Group, reject
' a name already used in the selected tab, write vch010 on the row picked by the key's number,
' optionally rename vch012 on matching rows, then call E000Set. Every abandoned path returns True.
' Success leaves the default False. strTxt is ByRef, so the caller may get back the value Lenstr
' returned.
Partial Module E000B
    Public Function E000MeiNamCha(ByRef frm As Object, ByRef strKey As String, ByRef strTxt As String) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim rc As Boolean
        Dim intTool As Short
        Dim intSin002 As Short
        Dim intCnt As Short
        Dim lngUID As Integer
        Dim lngInt001 As Integer
        Dim strSQL As String
        Dim atmp() As ADODB.Recordset
        Dim intMaxLen As Integer
        Dim strTag As String

        ReDim atmp(1)
        rc = True

        strTag = ""
        intCnt = 0

        ' In VB, comparing a String to Nothing is also true for an empty string, so blank input
        ' returns True before any database access.
        If strTxt = Nothing Then
            E000MeiNamCha = True
            Exit Function
        End If

        intTool = frm.intTool
        lngUID = frm.lngUID
        ' Drops the key's first character, so "K123" gives 123. A non-numeric remainder makes CInt
        ' throw, and nothing here catches it.
        lngInt001 = CInt(Mid(strKey, 2))

        intSin002 = frm.VSIT(0).SelectedIndex

        ' The values rc and strTag hold after this call matter later: rc decides whether the group
        ' step runs, and strTag selects the rows it renames.
        If Not E000Group(frm, rc, strTag, intCnt) Then
            Log(1, "グループ情報を読み込みできません。", EventLogEntryType.Warning)
            E000MeiNamCha = True
            Exit Function
        End If

        'テンプレート名の重複チェック
        strSQL = "SELECT vch010 FROM t_0010 WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID
        ' The duplicate check covers only the selected tab, whose Tag supplies the sin002 value.
        strSQL &= " AND sin002 = " & frm.TabControl1.TabPages(intSin002).Tag
        ' Doubling single quotes keeps the name a valid SQL string literal.
        strSQL &= " AND vch010 = '" & Replace(strTxt, "'", "''") & "'"

        If Not rs.Open(My.Settings.ADODB_ConnectionClass, atmp(1), strSQL) Then
            Log(3, rs.Exception, EventLogEntryType.Warning)
            E000MeiNamCha = True
            Exit Function
        Else
            Try
                ' Any row at all means the name is already taken in this tab. Finally still closes
                ' the recordset on this Exit Function.
                If (Not atmp(1).BOF) And (Not atmp(1).EOF) Then
                    Beep()
                    MessageBox.Show("既に同じ名称が存在します、別の名称を登録してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    E000MeiNamCha = True
                    Exit Function
                End If
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
                E000MeiNamCha = True
                Exit Function
            Finally
                rs.Close(atmp(1))
            End Try
        End If

        strSQL = "SELECT vch010 FROM t_0010 WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID
        ' The template is found by number alone, with no tab filter, and the cursor is opened
        ' dynamic and optimistic so the field can be written back.
        strSQL &= " AND int001 = " & lngInt001

        If rs.Open(My.Settings.ADODB_ConnectionClass, atmp(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
            Try
                If (Not atmp(0).BOF) And (Not atmp(0).EOF) Then

                    ' Lenstr receives the column's defined size and reports back through
                    ' intMaxLen.
                    strTxt = Lenstr(strTxt, atmp(0).Fields("vch010").DefinedSize, intMaxLen, -1, "テンプレート名")

                    ' The column is written only while intMaxLen is still 0. Otherwise the row is
                    ' left unchanged, no True is returned, and the flow continues.
                    If intMaxLen = 0 Then
                        atmp(0).Fields("vch010").Value = strTxt
                        If rs.Update(atmp(0)) Then
                            frm.intChange = True
                        Else
                            Log(4, rs.Exception, EventLogEntryType.Warning)
                            rs.CancelUpdate(atmp(0))
                            E000MeiNamCha = True
                            Exit Function
                        End If
                    End If
                Else
                    Log(5, "テンプレートがありません。", EventLogEntryType.Warning)
                    E000MeiNamCha = True
                    Exit Function
                End If
            Catch ex As Exception
                Log(6, ex.Message, EventLogEntryType.Error)
                E000MeiNamCha = True
                Exit Function
            Finally
                rs.Close(atmp(0))
            End Try
        Else
            Log(7, rs.Exception, EventLogEntryType.Warning)
            E000MeiNamCha = True
            Exit Function
        End If

        ' If rc is still True after E000Group, the function ends here with False and leaves group
        ' names untouched.
        If rc Then
            Exit Function
        End If

        'グループ名称の変更
        strSQL = "SELECT vch012 FROM t_0010 WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID
        strSQL &= " AND sin002 = " & frm.TabControl1.TabPages(intSin002).Tag
        strSQL &= " AND vch012 = '" & Replace(strTag, "'", "''") & "'"
        If rs.Open(My.Settings.ADODB_ConnectionClass, atmp(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
            Try
                ' If MoveFirst returns False the loop is skipped, so a tag with no rows changes
                ' nothing. Otherwise each row is written and advanced in turn, and the first
                ' failed Update is cancelled and ends the function.
                If rs.MoveFirst(atmp(0)) Then
                    Do Until atmp(0).EOF
                        atmp(0).Fields("vch012").Value = strTxt
                        If rs.Update(atmp(0)) Then
                        Else
                            Log(8, rs.Exception, EventLogEntryType.Warning)
                            rs.CancelUpdate(atmp(0))
                            E000MeiNamCha = True
                            Exit Function
                        End If
                        atmp(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Log(9, ex.Message, EventLogEntryType.Error)
                E000MeiNamCha = True
                Exit Function
            Finally
                rs.Close(atmp(0))
            End Try
        Else
            Log(10, rs.Exception, EventLogEntryType.Warning)
            E000MeiNamCha = True
            Exit Function
        End If

        ' The tab index is passed as a negative number: tab 0 gives -1 and tab 2 gives -3, so it
        ' never equals 0 or any positive index.
        E000Set(frm, 10, -(intSin002 + 1), strTxt)

    End Function
End Module
