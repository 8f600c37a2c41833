' Reads export definitions from table t_0010 for the form's active tab and turns the selected
' groups or data rows into files. E000Group finds the first selected item in the upper group list
' and reports its text and the highest sin020 of its rows. E000TeisyutuKanri checks whether rows
' exist for a tool offset and display mode. E000Export drives the export: it picks the group or
' data list, asks for a folder through P200F, then for each definition either calls E000Submit or
' runs Q000F and copies its temp.xls. All three read the form late-bound through
' VSIT(0).SelectedIndex, TabControl1, intTool and lngUID, and the export writes frm.strPath and
' frm.lngMID before each file is made.
Partial Friend Module E000B
    ''' <summary>
    ''' Returns True unless the query cannot be opened or throws. blnCollapsed is always set, but
    ''' str012 and int020 are written only when the group panel is visible and an item is selected,
    ''' so callers must give them starting values.
    ''' </summary>
    Public Function E000Group(ByVal frm As Object, ByRef blnCollapsed As Boolean, ByRef str012 As String, ByRef int020 As Short) As Boolean
        Dim i As Integer
        Dim blnRet As Boolean
        Dim sinTabIdx As Short
        Dim rs1 As New ADODB_Processing.Recordset

        Dim sp10 As SplitContainer
        Dim lw As ListView = Nothing
        Dim Rst(0) As ADODB.Recordset

        ' The tab index picks both the TabPage and the child control names, e.g. index 2 looks up
        ' "SplitContainer2" and then "GistView2".
        sinTabIdx = frm.VSIT(0).SelectedIndex

        sp10 = CType(frm.TabControl1.TabPages(sinTabIdx).Controls("SplitContainer" & sinTabIdx.ToString), SplitContainer)
        blnCollapsed = sp10.Panel1Collapsed
        If sp10.Panel1Collapsed = False Then
            lw = CType(sp10.Panel1.Controls("GistView" & sinTabIdx.ToString), ListView)
            For Each c As Object In lw.Items
                If c.Selected = True Then
                    str012 = CType(c.Text, String)


                    Dim SQL As String
                    ' Because + binds tighter than &, the sum is built before it is joined to the
                    ' text, e.g. intTool = 3 gives "tin000 = 13"; group rows use this +10 offset,
                    ' the same as E000Export's group branch.
                    SQL = ModuB.SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + 10 & " AND int000 = " & frm.lngUID & " AND sin002 = "

                    ' The tab page's Tag filters sin002 so each tab sees its own rows, and single
                    ' quotes in the group name are doubled so a name with an apostrophe stays
                    ' inside the SQL literal.
                    SQL = SQL & frm.TabControl1.TabPages(sinTabIdx).Tag _
                              & " AND sin003 <> -1" _
                              & " AND vch012 = '" & Replace(str012, "'", "''") & "'" _
                              & " ORDER BY sin020"
                    '実行
                    If rs1.Open(My.Settings.ADODB_ConnectionClass, Rst(0), SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                        Try
                            ' Rows are ordered by sin020 ascending, so the last row holds the
                            ' largest sin020; when no row matches, MoveLast fails and int020 keeps
                            ' its incoming value.
                            If rs1.MoveLast(Rst(0)) Then
                                int020 = CType(Rst(0).Fields("sin020").Value, Short)
                            End If

                        Catch ex As Exception
                            Call Log(1, ex.Message, EventLogEntryType.Error)
                            E000Group = False
                            Exit Function
                        Finally
                            ' The Finally block closes the recordset even when the Catch exits the
                            ' function early.
                            rs1.Close(Rst(0))
                        End Try
                    Else
                        Call Log(2, rs1.Exception, EventLogEntryType.Warning)
                        E000Group = False
                        Exit Function
                    End If

                    ' Only the first selected item is used; any later selections are ignored.
                    Exit For

                End If
            Next
        End If

        E000Group = True

    End Function

    ''' <summary>
    ''' Returns False when the query fails or throws, or when MoveFirst succeeds but lands on EOF; a
    ''' failed MoveFirst gives False only when intDisp is 1, and any other intDisp returns True.
    ''' </summary>
    Public Function E000TeisyutuKanri( _
                        ByRef frm As Object, _
                        ByRef bytToID As Byte _
                        ) As Boolean
        Dim strSQL As String
        Dim rs1 As New ADODB_Processing.Recordset
        Dim Rst(1) As ADODB.Recordset
        Dim int011 As Integer


        ' bytToID is added to intTool as a table key offset; rows are limited to sin002 = -1 and
        ' to the form's current intDisp.
        strSQL = ModuB.SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " _
        & frm.intTool + bytToID & " AND int000 = " _
        & frm.lngUID & " AND sin000 = " _
        & frm.intDisp & " AND sin002 = -1" _
        & " ORDER BY sin020"


        If rs1.Open(My.Settings.ADODB_ConnectionClass, Rst(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                If rs1.MoveFirst(Rst(1)) Then
                    If Not Rst(1).EOF Then
                    Else
                        E000TeisyutuKanri = False
                        Exit Function
                    End If
                Else
                    If frm.intDisp = 1 Then   '氏名で表示の時にニアレコードは
                        E000TeisyutuKanri = False
                        Exit Function
                    End If
                End If
            Catch ex As Exception
                Call Log(1, ex.Message, EventLogEntryType.Error)
                E000TeisyutuKanri = False
                Exit Function
            Finally
                ' Closing here also runs on the early Exit Function paths inside the Try.
                rs1.Close(Rst(1))
            End Try
        Else
            Call Log(2, rs1.Exception, EventLogEntryType.Warning)
            E000TeisyutuKanri = False
            Exit Function
        End If

        E000TeisyutuKanri = True

    End Function

    ''' <summary>
    ''' Returns ListFlg, which is reset for every selected item, so the result reflects only the
    ''' last item processed; it stays False when nothing is selected or the folder dialog is
    ''' cancelled. Error text goes back through strException.
    ''' </summary>
    Public Function E000Export(ByRef frm As Object, ByRef strException As String) As Boolean
        Dim rs1 As New ADODB_Processing.Recordset
        Dim ListCounter As Integer, ListFlg As Boolean, Kind As Short, i11 As Integer
        Dim ListView1 As ListView, Target As Short, LstItem As ListViewItem
        Dim PathName As String, ExFile As String, ExtName As String
        Dim Rst(4) As ADODB.Recordset, Counter As Integer, SQL As String
        Dim X As Short, i As Integer, TeisyutuKanri As Boolean
        Dim spc1 As SplitContainer = Nothing, blnCollapsed As Boolean
        Dim P200F As P200F, Q000F As Q000F
        Dim lngMID As Integer

        ListView1 = Nothing
        ExFile = ""
        ExtName = ""
        ListCounter = 0

        X = frm.VSIT(0).SelectedIndex
        'TXT出力元を確認
        Target = frm.TabControl1.Tag

        spc1 = CType(frm.TabControl1.TabPages(X).Controls("SplitContainer" & X.ToString), SplitContainer)
        ' A Tag of -1 means the target is taken from the panel state: the group list (1) when the
        ' upper panel is visible, otherwise the data list (0). Every item in that list is then
        ' selected, so the whole list is exported.
        If Target = -1 Then
            If spc1.Panel1Collapsed = False Then '上側パネル（グループ）
                Target = 1
            Else
                Target = 0
            End If

            Select Case Target
                Case 1 '上側パネル（グループ）
                    ListView1 = CType(spc1.Panel1.Controls("GistView" & X.ToString), ListView)
                Case 0 '下側パネル（データ）
                    ListView1 = CType(spc1.Panel2.Controls("ListView" & X.ToString), ListView)
            End Select

            For Each LstItem In ListView1.Items
                LstItem.Selected = True
            Next
        End If

        ' The list is fetched again here because a Tag other than -1 skips the block above and
        ' would leave ListView1 unset.
        Select Case Target
            Case 1 '上側パネル（グループ）
                ListView1 = CType(spc1.Panel1.Controls("GistView" & X.ToString), ListView)
            Case 0 '下側パネル（データ）
                ListView1 = CType(spc1.Panel2.Controls("ListView" & X.ToString), ListView)
        End Select

        '選択されたグループまたはデータをカウントしファイル名を取得
        For Each LstItem In ListView1.Items
            ' All selected items are counted, but only the first five are listed by name, and
            ' items six to eight each add a "：" line. For example, 9 selected items give 5 named
            ' lines, 3 colon lines and ListCounter = 9. ExFile is later overwritten with each file
            ' name.
            If LstItem.Selected = True Then
                If ListCounter < 5 Then
                    ExFile = ExFile & "  " & (ListCounter + 1).ToString & "." & LstItem.Text & ControlChars.CrLf
                ElseIf ListCounter = 5 Or ListCounter = 6 Or ListCounter = 7 Then
                    ExFile = ExFile & "    ：" & ControlChars.CrLf
                End If
                ListCounter += 1
            End If
        Next

        ' With nothing selected the message is returned and the function ends with its default
        ' result of False.
        If ListCounter = 0 Then
            strException = "書出するグループまたは、テンプレートを選択して実行してください。"
            Exit Function
        End If

        'Excel出力するフォルダを選択させる

        P200F = New P200F
        Call P200Sho(P200F, frm, "ﾌｧｲﾙ書出")
        ' An intCancel of 0 means the user confirmed; the chosen folder becomes frm.strPath, the
        ' root for every file written below.
        If P200F.intCancel = 0 Then
            frm.strPath = P200F.strPath

            For Each LstItem In ListView1.Items
                If LstItem.Selected Then
                    ListFlg = False
                    Select Case Target
                        Case 1 '上側パネル（グループ）
                            ' Group export writes into a subfolder named after the group, cleaned
                            ' by ValidFileName, and creates it if it does not exist.
                            PathName = "\" & ModuB.ValidFileName(LstItem.Text)
                            If System.IO.Directory.Exists(frm.strPath & PathName) = False Then
                                My.Computer.FileSystem.CreateDirectory(frm.strPath & PathName)
                            End If

                            ' This is the same row query as E000Group, opened forward-only and
                            ' read-only because the rows are only read once in order.
                            SQL = ModuB.SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " _
                            & frm.intTool + 10 & " AND int000 = " _
                            & frm.lngUID & " AND sin002 = "

                            SQL = SQL & frm.TabControl1.TabPages(X).Tag _
                              & " AND sin003 <> -1" _
                              & " AND vch012 = '" & Replace(LstItem.Text, "'", "''") & "'" _
                              & " ORDER BY sin020"

                            If rs1.Open(My.Settings.ADODB_ConnectionClass, Rst(3), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If rs1.MoveFirst(Rst(3)) Then
                                        Do Until Rst(3).EOF
                                            ' Each row is one file definition: int001 is the id
                                            ' copied to frm.lngMID for the export code, vch010 is
                                            ' the file name, vch000 the extension, and sin001 the
                                            ' kind.
                                            lngMID = CType(Rst(3).Fields("int001").Value, Integer)
                                            frm.lngMID = lngMID
                                            ExFile = ModuB.ValidFileName(Rst(3).Fields("vch010").Value)
                                            ExtName = Rst(3).Fields("vch000").Value
                                            Kind = CType(Rst(3).Fields("sin001").Value, Short)
                                            PBar(-1, 3, ExFile & " 作成中")
                                            PBar(4, 0, "")
                                            ' Kind -100 is written directly by E000Submit into the
                                            ' given folder and file name; any other kind runs
                                            ' Q000F in mode "E060" and, on OK, copies its output.
                                            If Kind = -100 Then '計算項目のExportの場合
                                                If E000Submit(frm, lngMID, frm.strPath & PathName, ExFile & "." & ExtName) = True Then
                                                    ListFlg = True
                                                Else
                                                    strException = "作成できませんでした。"
                                                    PBar(4, 0, "")
                                                    PBar(4, 0, "")
                                                    PBar(1, 0, "")
                                                    ' Exit For leaves the outer loop over list items,
                                                    ' not just the row loop, so all remaining rows and
                                                    ' items are skipped; Finally still closes Rst(3).
                                                    Exit For
                                                End If

                                            Else '集計条件項目のExportの場合
                                                Q000F = New Q000F
                                                Q000F.Text = ExFile & " 作成中"
                                                Q000F.strMode = "E060"
                                                Q000F.frm = frm
                                                If Q000F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                                    Q000F.Dispose()
                                                    ' The source is always temp.xls under the temp
                                                    ' folder, Manufacturer and ProductName, but the copy
                                                    ' takes the row's extension, and True overwrites an
                                                    ' existing file of the same name.
                                                    System.IO.File.Copy(System.IO.Path.GetTempPath & _
                                                         GlobB.Manufacturer & "\" & My.Application.Info.ProductName _
                                                         & "\temp.xls", frm.strPath & PathName & "\" & ExFile &
                                                         "." & ExtName, True)
                                                    ListFlg = True
                                                Else
                                                    Q000F.Dispose()
                                                    strException = "作成を中止されました。"
                                                    PBar(4, 0, "")
                                                    PBar(4, 0, "")
                                                    PBar(1, 0, "")
                                                    Exit For
                                                End If
                                            End If
                                            PBar(4, 0, "")
                                            PBar(4, 0, "")
                                            PBar(1, 0, "")
                                            ' Advancing here is what lets the Do Until reach EOF.
                                            Rst(3).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    ' The exception is reported through strException and the loop
                                    ' then moves on to the next selected item.
                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                Finally
                                    rs1.Close(Rst(3))
                                End Try
                            Else
                                ' A failed open is logged and reported, and processing continues
                                ' with the next selected item.
                                Log(2, rs1.Exception, EventLogEntryType.Warning)
                                strException = rs1.Exception
                            End If
                        Case 0 '下側パネル（データ）
                            ' An empty PathName puts data-list files straight into the chosen
                            ' folder.
                            PathName = ""
                            ' The id is the item's Name without its first character, e.g. a Name
                            ' of "K125" gives 125.
                            lngMID = CType(Mid(LstItem.Name, 2), Integer)
                            frm.lngMID = lngMID
                            'テキストファイル作成
                            ExFile = ModuB.ValidFileName(LstItem.Text)
                            ' The extension is read from SubItems(7), and the kind is mapped from
                            ' SubItems(8) text by Kind_Put.
                            ExtName = LstItem.SubItems(7).Text
                            Kind = ModuB.Kind_Put(LstItem.SubItems(8).Text)
                            PBar(-1, 3, ExFile & " 作成中")
                            PBar(4, 0, "")
                            If Kind = -100 Then
                                If E000Submit(frm, lngMID, frm.strPath & PathName, ExFile & "." & ExtName) = True Then
                                    ListFlg = True
                                Else
                                    strException = "作成できませんでした。"
                                    PBar(4, 0, "")
                                    PBar(4, 0, "")
                                    PBar(1, 0, "")
                                    Exit For
                                End If

                            Else '集計条件項目のExportの場合
                                Q000F = New Q000F
                                Q000F.Text = ExFile & " 作成中"
                                Q000F.strMode = "E060"
                                Q000F.frm = frm
                                If Q000F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    Q000F.Dispose()
                                    ' With PathName empty, the target is strPath & "\" & file name
                                    ' and extension, overwriting any existing file.
                                    System.IO.File.Copy(System.IO.Path.GetTempPath & _
                                    GlobB.Manufacturer & "\" & My.Application.Info.ProductName _
                                    & "\temp.xls", frm.strPath & PathName & "\" & ExFile &
                                    "." & ExtName, True)
                                    ListFlg = True
                                Else
                                    Q000F.Dispose()
                                    strException = "作成を中止されました。"
                                    PBar(4, 0, "")
                                    PBar(4, 0, "")
                                    PBar(1, 0, "")
                                    Exit For
                                End If
                            End If
                            PBar(4, 0, "")
                            PBar(4, 0, "")
                            PBar(1, 0, "")

                    End Select
                End If
            Next
        End If
        P200F = Nothing

        ' The result is ListFlg for the last selected item handled, so an early Exit For returns
        ' False.
        E000Export = ListFlg
    End Function

    Partial Class a
        ''' <summary>
        ''' m is typed Object, so any member accessed through it is bound at run time.
        ''' </summary>
        Public m As Object
    End Class
End Module
