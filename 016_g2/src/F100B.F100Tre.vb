' Builds and persists a tree view of items stored in tables t_0100 and t_0101, keyed by the form's
' tool number, user id and a selected state index. F100Tre reads the children of the node named by
' strKey and their children in turn, and attaches each new TreeNode under its parent. F100TreSub
' is the depth-first search it uses to skip names already in the tree and to find the parent.
' F100TreGak writes per-machine rows to t_0109, and F100Tre reads those rows back to decide which
' nodes to expand. All three share the key format: one prefix character followed by a numeric id.
Partial Module F100B

    '------------------------------------------------------------------------------
    Public Sub F100Tre(ByRef frm As F100F,
                       ByRef intMode As Short, ByRef strKey As String)

        ' rec03 opens, moves and closes recordsets. rec(0) holds the direct children, rec(1) the
        ' grandchildren of one child, and rec(2) each single-row lookup. rec(2) is closed in a
        ' Finally block before it is opened again.
        Dim rec03 As New ADODB_Processing.Recordset
        Dim rec(2) As ADODB.Recordset

        ' State index used as tin001 when looking up node text in t_0101.
        Dim ss As Byte

        Dim sin010 As Short
        Dim bl As Short

        Dim int001 As Integer
        Dim int002 As Integer

        Dim vch010 As String = ""

        Dim the_Sql As String
        Dim Scripts As String
        Dim curNode As TreeNode
        Dim newNode As TreeNode

        ' Only the first tree view on the form is filled. Nodes already in it are searched, so
        ' repeated calls add only the missing ones.
        Dim MyTree As TreeView = frm.TreeView(0)
        Dim intTool As Short = frm.intTool
        Dim lngUID As Integer = frm.lngUID

        ' The combo box on frmE900 takes priority when that form exists and has a selection.
        ' Otherwise the form's intSta is used. Either value passes through CByte, so it must lie
        ' between 0 and 255.
        If Not frm.frmE900 Is Nothing AndAlso frm.frmE900.ComboBox1.SelectedIndex >= 0 Then
            ss = CByte(frm.frmE900.ComboBox1.SelectedIndex)
        Else
            ss = CByte(frm.intSta)
        End If

        '
        the_Sql = SQL_SELECT_FROM("t_0100") & _
            " WHERE tin000 = " & (intTool + 20) & _
            " AND int000 = " & lngUID & _
            " AND int002 = " & Mid(strKey, 2) & _
            " ORDER BY int003"

        ' The query selects rows whose int002 equals the numeric part of strKey, ordered by
        ' int003. For example, strKey "A7" selects the rows with int002 = 7, using tin000 =
        ' intTool + 20. A read-only, forward-only cursor is enough because the rows are only read.
        If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(0), the_Sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try

                If rec03.MoveFirst(rec(0)) Then

                    ' Each row describes one child: int001 is its id and int002 is its parent id.
                    Do While (Not rec(0).BOF And Not rec(0).EOF)

                        int001 = CInt(rec(0).Fields("int001").Value)
                        int002 = CInt(rec(0).Fields("int002").Value)

                        ' bl acts as a flag. It becomes -1 only when a t_0101 row is found for
                        ' this id, so a child without text for the current state gets no node.
                        bl = 0
                        ' This looks up the display text and the sin010 value for the child under
                        ' state index ss.
                        the_Sql = SQL_SELECT_FROM("t_0101") & _
                            " WHERE tin000 = " & (intTool + 20) & _
                            " AND int000 = " & lngUID & _
                            " AND tin001 = " & ss & _
                            " AND int001 = " & int001

                        If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(2), the_Sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try

                                ' Only the first matching row is read. Any further rows are
                                ' ignored.
                                If Not rec(2).BOF And Not rec(2).EOF Then

                                    sin010 = CShort(rec(2).Fields("sin010").Value)
                                    ' The node text joins vch010 and vch011. The result reuses the
                                    ' vch010 variable.
                                    vch010 = rec(2).Fields("vch010").Value & rec(2).Fields("vch011").Value
                                    bl = -1

                                End If

                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)

                            Finally
                                rec03.Close(rec(2))

                            End Try
                        Else
                            ' If the lookup cannot be opened, bl stays 0 and the child is skipped.
                            ' The loop still goes on to the expansion check and the next row.
                            Log(2, rec03.Exception, EventLogEntryType.Warning)
                        End If

                        If bl = -1 Then

                            ' The node name is the key prefix plus the child id. For example, with
                            ' strKey "A7" and int001 = 12, the name is "A12" and the parent's name
                            ' is "A7".
                            Scripts = Left(strKey, 1) & int001

                            newNode = New TreeNode
                            newNode.Name = Scripts
                            newNode.Text = vch010

                            ' Parent ids 0, 1 and 2 always get images p1/p2. Deeper nodes get
                            ' p3/p4 when sin010 is 0 and p5/p6 otherwise.
                            Select Case int002
                                Case 0, 1, 2
                                    newNode.SelectedImageKey = "p1"
                                    newNode.ImageKey = "p2"

                                Case Else
                                    If sin010 = 0 Then
                                        newNode.SelectedImageKey = "p3"
                                        newNode.ImageKey = "p4"

                                    Else
                                        newNode.SelectedImageKey = "p5"
                                        newNode.ImageKey = "p6"

                                    End If
                            End Select

                            ' F100TreSub only assigns curNode when it finds a match. Resetting it
                            ' stops a parent from an earlier row from being reused.
                            curNode = Nothing

                            ' A False result means no node with this name exists anywhere in the
                            ' tree. After a full search, curNode is the last node in search order
                            ' that carries the parent's name.
                            If Not F100TreSub(Scripts, Left(strKey, 1) & int002, MyTree.Nodes, curNode) Then

                                If Not IsNothing(curNode) Then
                                    curNode.Nodes.Add(newNode)

                                Else
                                    ' When no node has the parent's name, the new node becomes a
                                    ' root node.
                                    MyTree.Nodes.Add(newNode)

                                End If

                            End If

                            ' This repeats the same step one level deeper, for the children of the
                            ' node just handled. It uses its name without the prefix, for example
                            ' 12 from "A12". The query runs even when bl was 0.
                            the_Sql = SQL_SELECT_FROM("t_0100") & _
                                " WHERE tin000 = " & (intTool + 20) & _
                                " AND int000 = " & lngUID & _
                                " AND int002 = " & Mid(Scripts, 2) & _
                                " ORDER BY int003"

                            If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(1), the_Sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try

                                    If rec03.MoveFirst(rec(1)) Then

                                        ' Each grandchild goes through the same t_0101 lookup,
                                        ' image choice and placement as the outer rows.
                                        Do While Not rec(1).EOF

                                            ' This overwrites int001 and int002 from the outer
                                            ' row. That is why int001 is read again from rec(0)
                                            ' after this loop.
                                            int001 = CInt(rec(1).Fields("int001").Value)
                                            int002 = CInt(rec(1).Fields("int002").Value)

                                            ' The flag is reset for each grandchild, so a missing
                                            ' t_0101 row skips only that grandchild.
                                            bl = 0
                                            the_Sql = SQL_SELECT_FROM("t_0101") & _
                                                " WHERE tin000 = " & (intTool + 20) & _
                                                " AND int000 = " & lngUID & _
                                                " AND tin001 = " & ss & _
                                                " AND int001 = " & int001

                                            If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(2), the_Sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try

                                                    If Not rec(2).BOF And Not rec(2).EOF Then

                                                        sin010 = CShort(rec(2).Fields("sin010").Value)
                                                        vch010 = rec(2).Fields("vch010").Value & rec(2).Fields("vch011").Value
                                                        bl = -1

                                                    End If

                                                Catch ex As Exception
                                                    Log(3, ex.Message, EventLogEntryType.Error)

                                                Finally
                                                    rec03.Close(rec(2))

                                                End Try
                                            Else
                                                Log(4, rec03.Exception, EventLogEntryType.Warning)
                                            End If

                                            ' Grandchildren without text for state ss are left
                                            ' out. Their own children are never queried at this
                                            ' level.
                                            If bl = -1 Then

                                                Scripts = Left(strKey, 1) & int001

                                                newNode = New TreeNode
                                                newNode.Name = Scripts
                                                newNode.Text = vch010

                                                Select Case int002
                                                    Case 0, 1, 2
                                                        newNode.SelectedImageKey = "p1"
                                                        newNode.ImageKey = "p2"

                                                    Case Else
                                                        If sin010 = 0 Then
                                                            newNode.SelectedImageKey = "p3"
                                                            newNode.ImageKey = "p4"

                                                        Else
                                                            newNode.SelectedImageKey = "p5"
                                                            newNode.ImageKey = "p6"

                                                        End If
                                                End Select

                                                curNode = Nothing

                                                ' The parent name is built from the grandchild's
                                                ' int002, which is the child id, so the grandchild
                                                ' normally lands under the node added above.
                                                If Not F100TreSub(Scripts, Left(strKey, 1) & int002, MyTree.Nodes, curNode) Then

                                                    If Not IsNothing(curNode) Then
                                                        curNode.Nodes.Add(newNode)

                                                    Else
                                                        MyTree.Nodes.Add(newNode)

                                                    End If

                                                End If

                                            End If

                                            ' MoveNext must run on every path, including skipped
                                            ' rows, or the loop would not advance.
                                            rec(1).MoveNext()

                                        Loop

                                    End If

                                Catch ex As Exception
                                    Log(5, ex.Message, EventLogEntryType.Error)

                                Finally
                                    rec03.Close(rec(1))

                                End Try
                            Else
                                Log(6, rec03.Exception, EventLogEntryType.Warning)
                            End If

                        End If

                        ' The outer row's id is restored here. Without this line, the expansion
                        ' check would use the last grandchild's id.
                        int001 = CInt(rec(0).Fields("int001").Value)

                        ' t_0109 is keyed by machine name, the plain intTool without the +20
                        ' offset, the user and the node id. F100TreGak writes rows with the same
                        ' key.
                        the_Sql = SQL_SELECT_FROM("t_0109") & _
                            " WHERE vch000 = '" & Environment.MachineName & _
                            "' AND tin000 = " & intTool & _
                            " AND int000 = " & lngUID & _
                            " AND int001 = " & int001

                        If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(2), the_Sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try

                                If Not rec(2).BOF And Not rec(2).EOF Then

                                    ' Only a stored sin010 of 1 expands the node. A value of 0, or
                                    ' no row at all, leaves it as the tree control set it.
                                    If rec(2).Fields("sin010").Value = 1 Then

                                        Scripts = Left(strKey, 1) & CStr(rec(2).Fields("int001").Value)

                                        curNode = Nothing

                                        ' Passing the same name as both target and parent makes
                                        ' F100TreSub set curNode to that node before it returns
                                        ' True. The node itself is then expanded.
                                        If F100TreSub(Scripts, Scripts, MyTree.Nodes, curNode) Then

                                            If Not IsNothing(curNode) Then
                                                curNode.Expand()
                                            End If

                                        End If

                                    End If

                                End If

                            Catch ex As Exception
                                Log(7, ex.Message, EventLogEntryType.Error)

                            Finally
                                rec03.Close(rec(2))

                            End Try
                        Else
                            Log(8, rec03.Exception, EventLogEntryType.Warning)
                        End If

                        ' The outer cursor advances after the expansion check, so each child's
                        ' stored state is applied even when its node was not created in this call.
                        rec(0).MoveNext()

                    Loop

                End If

            Catch ex As Exception
                Log(9, ex.Message, EventLogEntryType.Error)

            Finally
                ' rec(0) is closed whether the loop ends normally or through an exception. Any
                ' exception is logged with code 9 instead of being passed to the caller.
                rec03.Close(rec(0))

            End Try
        Else
            Log(10, rec03.Exception, EventLogEntryType.Warning)
        End If

    End Sub

    '--------------------------------------------------------------------------
    Public Function F100TreSub(ByVal strName As String,
                               ByVal strParent As String,
                               ByVal nodes As TreeNodeCollection,
                               ByRef foundnode As TreeNode) As Boolean

        ' The search is a depth-first pre-order walk. The parent check comes before the name
        ' check, so a node whose name equals strParent is recorded even when it is also the
        ' target.
        For Each n As TreeNode In nodes
            If n.Name = strParent Then
                ' Later matches replace earlier ones. When the name is not found, foundnode is the
                ' last node in walk order with the parent's name.
                foundnode = n
            End If
            If n.Name = strName Then
                Return True
            ElseIf n.Nodes.Count > 0 Then
                ' The recursion passes foundnode ByRef, so a parent found at any depth is kept. A
                ' True result from any subtree ends the whole search at once.
                If F100TreSub(strName, strParent, n.Nodes, foundnode) Then
                    Return True
                End If
            End If
        Next

        ' This point is reached only when no node in this collection or below it has the name.
        ' foundnode keeps whatever value it had on entry, unless a parent match set it.
        Return False

    End Function

    '************************************************************************************************************
    Public Sub F100TreGak(ByRef frm As F100F,
                          ByRef strKey As String,
                          ByRef sin010 As Short)

        Dim rec03 As New ADODB_Processing.Recordset
        Dim rec(1) As ADODB.Recordset

        Dim the_Sql As String

        ' sin010 chooses what is written to t_0109. Values 0 and 1 store the state of the node
        ' named by strKey. Value 2 records that node's id in the row with int001 = 0. Any other
        ' value writes nothing.
        Select Case sin010
            Case 0
                the_Sql = SQL_SELECT_FROM("t_0109") & _
                    " WHERE vch000 = '" & _
                        Environment.MachineName & _
                    "' AND tin000 = " & _
                        frm.intTool & _
                    " AND int000 = " & _
                        frm.lngUID & _
                    " AND int001 = " & _
                        Mid(strKey, 2)

                ' A dynamic, optimistic cursor is opened so the selected row can be edited in
                ' place, or a new row added, through the same recordset.
                If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(1), the_Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try

                        ' If a row already exists for this machine, tool, user and node, only
                        ' sin010 changes. Otherwise a full row is inserted, so there is one row
                        ' per key.
                        If Not rec(1).BOF And Not rec(1).EOF Then
                            '----------------------------------------------------------------------------------------------------
                            '[step.1] UPDATE
                            rec(1).Fields("sin010").Value = sin010
                            ' When Update fails, the error is logged and the pending edit is
                            ' cancelled, so the recordset is not closed with a half-applied
                            ' change.
                            If rec03.Update(rec(1)) Then
                            Else
                                Log(1, rec03.Exception, EventLogEntryType.Warning)
                                rec03.CancelUpdate(rec(1))

                            End If

                        Else
                            '----------------------------------------------------------------------------------------------------
                            '[step.1] INSERT
                            If rec03.AddNew(rec(1)) Then
                                ' The key fields repeat the WHERE clause above, so the next call
                                ' finds this row and updates it instead of inserting another.
                                rec(1).Fields("vch000").Value = Environment.MachineName
                                rec(1).Fields("tin000").Value = frm.intTool
                                rec(1).Fields("int000").Value = frm.lngUID
                                ' CInt turns the id part of strKey into a number. For example,
                                ' "A12" gives 12. A non-numeric remainder throws, and the Catch
                                ' below logs that error.
                                rec(1).Fields("int001").Value = CInt(Mid(strKey, 2))
                                rec(1).Fields("sin010").Value = sin010
                                If rec03.Update(rec(1)) Then
                                Else
                                    Log(2, rec03.Exception, EventLogEntryType.Warning)
                                    rec03.CancelUpdate(rec(1))

                                End If

                            Else
                                Log(3, rec03.Exception, EventLogEntryType.Warning)

                            End If

                        End If

                    Catch ex As Exception
                        Log(4, ex.Message, EventLogEntryType.Error)

                    Finally
                        ' The recordset is closed on every path, including after an exception.
                        rec03.Close(rec(1))

                    End Try
                Else
                    Log(5, rec03.Exception, EventLogEntryType.Warning)
                End If

            ' This does the same upsert as case 0 but stores 1. F100Tre reads a stored 1 as an
            ' instruction to expand the node on the next load.
            Case 1
                the_Sql = SQL_SELECT_FROM("t_0109") & _
                    " WHERE vch000 = '" & _
                        Environment.MachineName & _
                    "' AND tin000 = " & _
                        frm.intTool & _
                    " AND int000 = " & _
                        frm.lngUID & _
                    " AND int001 = " & _
                        Mid(strKey, 2)

                If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(1), the_Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try

                        If Not rec(1).BOF And Not rec(1).EOF Then
                            '----------------------------------------------------------------------------------------------------
                            '[step.1] UPDATE
                            rec(1).Fields("sin010").Value = sin010
                            ' Log codes 6 to 10 tell the failures of this case apart from those of
                            ' case 0.
                            If rec03.Update(rec(1)) Then
                            Else
                                Log(6, rec03.Exception, EventLogEntryType.Warning)
                                rec03.CancelUpdate(rec(1))

                            End If

                        Else
                            '----------------------------------------------------------------------------------------------------
                            '[step.1] INSERT
                            If rec03.AddNew(rec(1)) Then
                                rec(1).Fields("vch000").Value = Environment.MachineName
                                rec(1).Fields("tin000").Value = frm.intTool
                                rec(1).Fields("int000").Value = frm.lngUID
                                rec(1).Fields("int001").Value = CInt(Mid(strKey, 2))
                                rec(1).Fields("sin010").Value = sin010
                                If rec03.Update(rec(1)) Then
                                Else
                                    Log(7, rec03.Exception, EventLogEntryType.Warning)
                                    rec03.CancelUpdate(rec(1))

                                End If

                            Else
                                Log(8, rec03.Exception, EventLogEntryType.Warning)

                            End If

                        End If

                    Catch ex As Exception
                        Log(9, ex.Message, EventLogEntryType.Error)

                    Finally
                        rec03.Close(rec(1))

                    End Try
                Else
                    Log(10, rec03.Exception, EventLogEntryType.Warning)
                End If

            ' The row with int001 = 0 is used, and no other node's row. Each machine, tool and
            ' user has just one such row, and it holds the most recent id passed with sin010 = 2.
            Case 2
                the_Sql = SQL_SELECT_FROM("t_0109") & _
                    " WHERE vch000 = '" & _
                        Environment.MachineName & _
                    "' AND tin000 = " & _
                        frm.intTool & _
                    " AND int000 = " & _
                        frm.lngUID & _
                    " AND int001 = 0"

                If rec03.Open(My.Settings.ADODB_ConnectionClass, rec(1), the_Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try

                        If Not rec(1).BOF And Not rec(1).EOF Then
                            '----------------------------------------------------------------------------------------------------
                            '[step.2] UPDATE
                            rec(1).Fields("int010").Value = CInt(Mid(strKey, 2))
                            ' sin010 on this row is always reset to 0. Only int010 carries the id.
                            rec(1).Fields("sin010").Value = 0
                            If rec03.Update(rec(1)) Then
                            Else
                                Log(11, rec03.Exception, EventLogEntryType.Warning)
                                rec03.CancelUpdate(rec(1))

                            End If

                        Else
                            '----------------------------------------------------------------------------------------------------
                            '[step.2] INSERT
                            If rec03.AddNew(rec(1)) Then
                                rec(1).Fields("vch000").Value = Environment.MachineName
                                rec(1).Fields("tin000").Value = frm.intTool
                                rec(1).Fields("int000").Value = frm.lngUID
                                rec(1).Fields("int001").Value = 0
                                ' The id is stored in int010, while int001 stays 0, so this row
                                ' never matches a real node id in F100Tre's expansion check unless
                                ' some node has id 0.
                                rec(1).Fields("int010").Value = CInt(Mid(strKey, 2))
                                rec(1).Fields("sin010").Value = 0
                                If rec03.Update(rec(1)) Then
                                Else
                                    Log(12, rec03.Exception, EventLogEntryType.Warning)
                                    rec03.CancelUpdate(rec(1))

                                End If

                            Else
                                Log(13, rec03.Exception, EventLogEntryType.Warning)

                            End If

                        End If

                    Catch ex As Exception
                        Log(14, ex.Message, EventLogEntryType.Error)

                    Finally
                        ' As in the other cases, the recordset is closed in Finally and any
                        ' failure is only logged.
                        rec03.Close(rec(1))

                    End Try
                Else
                    Log(15, rec03.Exception, EventLogEntryType.Warning)
                End If

        End Select

    End Sub

    '--------------------------------------------------------------------------------------------------------------
End Module
