' Runs the item-selection dialog T100F for an owner form named J000F or O000F. T100Sho sets up the
' dialog, fills its tree through T100Tre, and shows it modally. T100Fun decides what happens when
' the dialog closes. Before the dialog opens, T100Del(frm, 40) and then T100Get(frm, 30, 40)
' rebuild a working set under 40 from the rows under 30. A save deletes 30, puts 40 back as 30,
' then deletes 40; any other close only deletes 40. Owner counters are copied into the dialog at
' open and back to the owner after a successful save.
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports g2.ADODB_Processing

Partial Module T100B
    ''' <summary>
    ''' Returns False (the Nothing default) on a normal finish. Returns True when any of the three
    ''' save steps fails, when T100Chk rejects the value, or when the user answers No to the discard
    ''' question. intCancel = 0 with intChange = -1 means save; intCancel = 0 with intChange not -1
    ''' closes without saving and sets intCancel to -1.
    ''' </summary>
    Function T100Fun(ByRef frm As T100F) As Boolean

        T100Fun = Nothing

        If frm.intCancel = 0 Then

            If frm.intChange = -1 Then

                ' Progress-bar sequence for the save path; PBar(4, 0, "") follows each completed
                ' step.
                Call PBar(-1, 4, frm.Text & " 保存中")
                Call PBar(4, 0, "")

                ' B1 becomes True only if all three steps succeed, in this order: clear the
                ' owner's rows under 30, copy the working rows from 40 into 30, then clear the
                ' working rows under 40. A failure stops the chain, and later steps are not
                ' attempted.
                Dim B1 As Boolean = False
                If T100Del(frm.frm, 30) = True Then
                    Call PBar(4, 0, "")
                    If T100Put(frm.frm, 40, 30) = True Then
                        Call PBar(4, 0, "")
                        If T100Del(frm.frm, 40) = True Then
                            B1 = True
                        End If
                    End If
                End If

                If B1 = True Then
                    ' The ImText(11) tag is converted to Short. A tag of -2 is checked as 0, so
                    ' T100Chk never receives -2 from here.
                    Dim stcTmp As Short = frm.frm.ImText(11).tag
                    If stcTmp = -2 Then
                        stcTmp = 0
                    End If
                    ' If T100Chk accepts, it may adjust stcTmp, so the text comes from
                    ' Kind_Get(stcTmp) and the tag is rewritten with the same value. If T100Chk
                    ' rejects, the function returns True at once, after the 30/40 rows have
                    ' already been rewritten.
                    If T100Chk(frm, 1, stcTmp) = True Then
                        frm.frm.ImText(11).Text = Kind_Get(stcTmp)
                        frm.frm.ImText(11).tag = stcTmp
                    Else
                        Return True
                    End If
                End If

                If B1 = True Then

                    ' Copies the dialog's counter back to the owner. Each owner name keeps its
                    ' counter in a different field; other names copy nothing.
                    Select Case frm.frm.Name

                        Case "J000F"

                            frm.frm.t_0012_int002_Count = frm.t_0012_int002_Count

                        Case "O000F"

                            frm.frm.t_1012_int001_Count = frm.t_1012_int001_Count

                    End Select

                    frm.intCancel = 0

                Else

                    Return True

                End If

            Else

                ' No change was made, so only the working rows under 40 are discarded. The result
                ' of T100Del is ignored on this path.
                Call PBar(-1, 2, frm.Text & " 終了中")
                Call PBar(4, 0, "")
                Call T100Del(frm.frm, 40)
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")

                frm.intCancel = -1

            End If

        Else

            If frm.intChange = -1 Then

                ' The answer is stored in the setting Q000F_Action rather than a local. Button2
                ' (No) is the default, so pressing Enter keeps the changes unsaved and the dialog
                ' unclosed.
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                Select Case My.Settings.Q000F_Action

                    Case Windows.Forms.DialogResult.Yes

                        Call PBar(-1, 2, frm.Text & " 終了中")
                        Call PBar(4, 0, "")
                        Call T100Del(frm.frm, 40)
                        Call PBar(4, 0, "")
                        Call PBar(1, 0, "")

                    Case Windows.Forms.DialogResult.No

                        ' Returning True here is the same signal as a failed save.
                        Return True

                End Select

            Else

                ' Cancel without changes: the working rows are discarded with no confirmation.
                Call PBar(-1, 2, frm.Text & " 終了中")
                Call PBar(4, 0, "")
                Call T100Del(frm.frm, 40)
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")

            End If

        End If

    End Function

    ''' <summary>
    ''' Prepares T100F for owner frm and shows it modally. Setup order: form placement and font,
    ''' then image lists, columns, combos and form settings, then the tree. After that, the working
    ''' copy is rebuilt and the last int013 is read. ShowDialog is reached only if both T100Del and
    ''' T100Get succeed; otherwise a warning is shown and the form is closed.
    ''' </summary>
    Sub T100Sho(ByRef T100F As T100F, ByRef frm As Object)

        Dim Rs As New Recordset

        Dim Rec(0) As ADODB.Recordset
        Dim Sql As String = ""

        Call PBar(-1, 5, "項目選択 起動中")
        Call PBar(4, 0, "")

        'フォーム初期設定
        If My.Settings.T100F_Location = Nothing Then
            ' The form is centred only when no location has been saved yet.
            T100F.StartPosition = FormStartPosition.CenterScreen
        End If
        T100F.Icon = My.Resources.ico1001
        Call Font_Size(T100F)
        Call PBar(4, 0, "")

        '環境設定
        T100F.frm = frm
        T100F.intTool = frm.intTool

        'TreeView初期設定
        T100F.TreeView(0).ImageList = N100F.ImageList(0)

        'ListView初期設定
        For I As Short = 0 To 1
            T100F.ListView(I).SmallImageList = N100F.ImageList(1)
            T100F.ListView(I).LargeImageList = N100F.ImageList(2)
            ' Both list views take the owner's current view mode, so the dialog opens in the same
            ' style as the owner list.
            T100F.ListView(I).View = frm.ListView(0).View
        Next I

        'LVC初期設定
        Call T100LVC(T100F)

        'CMB初期設定
        Call T100Cmb(T100F)
        Call PBar(4, 0, "")

        'フォーム初期設定
        Call T100Set(T100F)
        Call PBar(4, 0, "")

        '起動時処理
        Call T100Tre(T100F, 0, "T00")
        ' Builds the tree twice, once for key "T00" and once for "T10". These become s_0000 groups
        ' tin000 = 0 and tin000 = 1, each starting from parent int001 = 0.
        Call T100Tre(T100F, 0, "T10")

        Select Case frm.Name

            Case "J000F"

                T100F.t_0012_int002_Count = frm.t_0012_int002_Count

            Case "O000F"

                T100F.t_1012_int001_Count = frm.t_1012_int001_Count

        End Select

        ' Clears any leftover working rows under 40 before copying 30 into 40, so the working set
        ' starts as an exact copy.
        If T100Del(frm, 40) = True Then

            If T100Get(frm, 30, 40) = True Then

                Select Case frm.Name

                    Case "J000F"

                        ' & binds looser than +, so intTool + 40 is added first. For example,
                        ' intTool 2 gives "tin000 = 42". For any owner name other than these two,
                        ' Sql stays empty.
                        Sql = SQL_SELECT_FROM("t_0012") &
                            " WHERE tin000 = " & frm.intTool + 40 &
                            " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID &
                            " ORDER BY int013"

                    Case "O000F"

                        Sql = SQL_SELECT_FROM("t_1012") &
                            " WHERE tin000 = " & frm.intTool + 40 &
                            " AND int000 = " & frm.lngUID &
                            " ORDER BY int013"

                End Select

                If Rs.Open(My.Settings.ADODB_ConnectionClass, Rec(0), Sql, adOpenDynamic, adLockReadOnly) = True Then

                    Try

                        ' Rows are ordered by int013, so the last row holds the largest int013.
                        ' That value seeds the dialog's int013 counter. When no rows exist,
                        ' MoveLast fails and the counter keeps its current value.
                        If Rs.MoveLast(Rec(0)) = True Then

                            Select Case frm.Name

                                Case "J000F"

                                    T100F.t_0012_int013_Count = Rec(0).Fields("int013").Value

                                Case "O000F"

                                    T100F.t_1012_int013_Count = Rec(0).Fields("int013").Value

                            End Select

                        End If

                    Catch ex As Exception

                        Call Log(1, ex.Message, EventLogEntryType.Error)

                    Finally

                        ' The recordset is closed in Finally, so it is released even when reading
                        ' int013 throws.
                        Call Rs.Close(Rec(0))

                    End Try

                Else

                    Call Log(2, Rs.Exception, EventLogEntryType.Warning)

                End If

                Call PBar(4, 0, "")
                Call PBar(1, 0, "")

                T100F.ShowDialog()

            Else

                MessageBox.Show("項目選択　作業用ﾃﾞｰﾀを作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")
                T100F.Close()

            End If

        Else

            MessageBox.Show("項目選択　作業用ﾃﾞｰﾀを削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Call PBar(4, 0, "")
            Call PBar(1, 0, "")
            T100F.Close()

        End If

    End Sub

    ''' <summary>
    ''' Fills TreeView(0) with two levels from s_0000. strKey is a two-character prefix followed by
    ''' a parent number. For "T10", Mid(strKey, 2, 1) = "1" selects tin000 1 and Mid(strKey, 3) =
    ''' "0" selects parent 0. Each node is named prefix &amp; int000, such as "T15". A node whose
    ''' int001 is 0 gets images p1/p2; any other gets p3/p4. Nodes whose s_0009 row for this machine
    ''' has sin010 = 1 are expanded.
    ''' </summary>
    Sub T100Tre(ByRef frm As T100F, ByRef intMode As Short, ByRef strKey As String)

        Dim Rs As New Recordset

        Dim int000 As Integer
        Dim int001 As Integer

        Dim Nod As TreeNode
        Dim Fon As TreeNode

        Dim Rec(2) As ADODB.Recordset

        Dim str010 As String
        Dim strKey0 As String
        Dim strKey1 As String

        With frm.TreeView(0)

            Dim Sql As String = SQL_SELECT_FROM("s_0000") &
                " WHERE tin000 = " & Mid(strKey, 2, 1) &
                " AND int001 = " & Mid(strKey, 3) &
                " ORDER BY int002"

            'T00or10
            If Rs.Open(My.Settings.ADODB_ConnectionClass, Rec(0), Sql, adOpenForwardOnly, adLockReadOnly) = True Then

                Try

                    If Rs.MoveFirst(Rec(0)) = True Then

                        Do Until Rec(0).EOF

                            int000 = Rec(0).Fields("int000").Value
                            int001 = Rec(0).Fields("int001").Value
                            str010 = Rec(0).Fields("vch010").Value

                            strKey0 = Left(strKey, 2) & CStr(int000)

                            'カレント作成
                            Nod = New TreeNode

                            With Nod

                                .Name = strKey0
                                .Text = str010

                                Select Case int001

                                    Case 0

                                        .SelectedImageKey = "p1"
                                        .ImageKey = "p2"

                                    Case Else

                                        .SelectedImageKey = "p3"
                                        .ImageKey = "p4"

                                End Select

                            End With

                            'パレント探索
                            Fon = Nothing
                            ' T100TreSub returns True when a node with this name already exists,
                            ' so repeated calls do not add duplicates. When it returns False, Fon
                            ' holds a node named after the parent key if one was seen. The new
                            ' node goes under that node, or at the root when no such node exists.
                            If T100TreSub(strKey0, Left(strKey, 2) & CStr(int001), .Nodes, Fon) = False Then
                                If IsNothing(Fon) = False Then
                                    Fon.Nodes.Add(Nod)
                                Else
                                    .Nodes.Add(Nod)
                                End If
                            End If

                            ' Second level: the same tin000 digit with int001 equal to the current
                            ' row's int000. For key "T05", the children are the rows whose parent
                            ' is 5.
                            Dim Sql1 As String = SQL_SELECT_FROM("s_0000") &
                                " WHERE tin000 = " & Mid(strKey0, 2, 1) &
                                " AND int001 = " & Mid(strKey0, 3) &
                                " ORDER BY int002"

                            'Items
                            If Rs.Open(My.Settings.ADODB_ConnectionClass, Rec(1), Sql1, adOpenForwardOnly, adLockReadOnly) = True Then

                                Try

                                    If Rs.MoveFirst(Rec(1)) = True Then

                                        Do Until Rec(1).EOF

                                            int000 = Rec(1).Fields("int000").Value
                                            int001 = Rec(1).Fields("int001").Value
                                            str010 = Rec(1).Fields("vch010").Value

                                            strKey1 = Left(strKey, 2) & CStr(int000)

                                            'カレント作成
                                            Nod = New TreeNode

                                            With Nod

                                                .Name = strKey1
                                                .Text = str010

                                                Select Case int001

                                                    Case 0

                                                        .SelectedImageKey = "p1"
                                                        .ImageKey = "p2"

                                                    Case Else

                                                        .SelectedImageKey = "p3"
                                                        .ImageKey = "p4"

                                                End Select

                                            End With

                                            'パレント探索
                                            Fon = Nothing
                                            If T100TreSub(strKey1, Left(strKey, 2) & CStr(int001), .Nodes, Fon) = False Then
                                                If IsNothing(Fon) = False Then
                                                    Fon.Nodes.Add(Nod)
                                                Else
                                                    .Nodes.Add(Nod)
                                                End If
                                            End If

                                            Rec(1).MoveNext()

                                        Loop

                                    End If

                                Catch ex As Exception

                                    Call Log(1, ex.Message, EventLogEntryType.Error)

                                Finally

                                    Call Rs.Close(Rec(1))

                                End Try

                            Else

                                Call Log(2, Rs.Exception, EventLogEntryType.Warning)

                            End If

                            ' int000 is re-read from Rec(0) because the inner loop overwrote it
                            ' with child values. The s_0009 lookup must use the first-level row.
                            int000 = Rec(0).Fields("int000").Value

                            ' Single quotes in the machine name are doubled so the name stays a
                            ' valid SQL string literal.
                            Dim Sql2 As String = SQL_SELECT_FROM("s_0009") &
                                " WHERE vch000 = '" & Replace(Environment.MachineName, "'", "''") & "' AND tin000 = " & Mid(strKey, 2, 1) &
                                " AND int000 = " & CStr(int000)

                            'Ckeck
                            If Rs.Open(My.Settings.ADODB_ConnectionClass, Rec(2), Sql2, adOpenForwardOnly, adLockReadOnly) = True Then

                                Try

                                    If Rec(2).BOF = False And Rec(2).EOF = False Then

                                        If Rec(2).Fields("sin010").Value = 1 Then

                                            str010 = Left(strKey, 2) & CStr(Rec(2).Fields("int000").Value)
                                            Fon = Nothing
                                            ' Passing the same key as both name and parent makes
                                            ' T100TreSub store the matching node in Fon before it
                                            ' returns True. That stored node is the one expanded.
                                            If T100TreSub(str010, str010, .Nodes, Fon) = True Then
                                                If IsNothing(Fon) = False Then
                                                    Fon.Expand()
                                                End If
                                            End If

                                        End If

                                    End If

                                Catch ex As Exception

                                    Call Log(3, ex.Message, EventLogEntryType.Error)

                                Finally

                                    Call Rs.Close(Rec(2))

                                End Try

                            Else

                                Call Log(4, Rs.Exception, EventLogEntryType.Warning)

                            End If

                            ' Rec(0) is advanced only after all three lookups for the current row,
                            ' so each first-level row is processed once.
                            Rec(0).MoveNext()

                        Loop

                    End If

                Catch ex As Exception

                    Call Log(5, ex.Message, EventLogEntryType.Error)

                Finally

                    Call Rs.Close(Rec(0))

                End Try

            Else

                Call Log(6, Rs.Exception, EventLogEntryType.Warning)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Searches the tree depth-first for a node named strName. Returns True on the first match, and
    ''' False (the default) once every node has been checked. On the way, every node named strParent
    ''' is stored in foundnode, so the last one seen before returning is kept. foundnode is only
    ''' written on a match, so callers reset it to Nothing first.
    ''' </summary>
    Function T100TreSub(ByVal strName As String, ByVal strParent As String,
        ByVal nodes As TreeNodeCollection, ByRef foundnode As TreeNode) As Boolean

        For Each Nod As TreeNode In nodes

            'パレント
            If Nod.Name = strParent Then
                foundnode = Nod
            End If

            'カレント
            If Nod.Name = strName Then
                Return True
            End If

            'ツリー
            If Nod.Nodes.Count > 0 Then
                If T100TreSub(strName, strParent, Nod.Nodes, foundnode) = True Then
                    Return True
                End If
            End If

        Next

    End Function

End Module
